' Defines a serializable data object for a contract record, exchanged as XML in the enterprise
' SOAP namespace given on the class and built on the sObject base type. Each value sits in a
' private field behind a property whose only work is to read or write that field, so nothing here
' validates, converts or keeps related values in step. XmlSerializer walks the properties in
' declaration order and writes each as an element named exactly like the property. Value-type
' members are Nullable and paired with a Boolean Specified flag that decides whether their element
' appears at all. Reference-type members are written as nil elements when they are Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The Serializable attribute lets runtime formatters copy the private fields directly, bypassing
''' the properties, and DebuggerStepThrough makes the debugger step over these accessors. The
''' XmlType attribute gives the type its XML identity in the stated namespace, which is what a
''' reader of the SOAP message uses to match elements back to this class. Members come from two
''' places: this class and the sObject base, which is not declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Contract
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related account as a full object. It is kept apart from accountIdField below, and
    ''' no code here derives one from the other, so a caller who sets only Account leaves AccountId
    ''' unchanged, and the other way round.
    ''' </summary>
    Private accountField As Account
    
    Private accountIdField As String
    
    ''' <summary>
    ''' The same object/identifier split applies to activatedByField and activatedByIdField: both
    ''' are serialized independently, and a mismatch between them is not detected in this class.
    ''' </summary>
    Private activatedByField As User
    
    Private activatedByIdField As String
    
    ''' <summary>
    ''' Value types are wrapped in Nullable so that "no value" can be held, but the companion flag
    ''' in activatedDateFieldSpecified, not HasValue, decides whether the element is written at all.
    ''' </summary>
    Private activatedDateField As System.Nullable(Of Date)
    
    Private activatedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Each QueryResult field holds a set of child records attached to this contract. It stays
    ''' Nothing unless a caller or the deserializer assigns one, and no field here is created up
    ''' front.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private approvalsField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' The compound billing address object and the separate billing strings and coordinates that
    ''' follow are stored independently. Assigning BillingCity, for example, does not update
    ''' billingAddressField, and replacing the address object does not touch the strings.
    ''' </summary>
    Private billingAddressField As address
    
    Private billingCityField As String
    
    Private billingCountryField As String
    
    Private billingGeocodeAccuracyField As String
    
    ''' <summary>
    ''' Latitude and longitude each carry their own Specified flag, so one of the pair can be sent
    ''' without the other. Nothing here checks that both are set together or that either value lies
    ''' in a geographic range.
    ''' </summary>
    Private billingLatitudeField As System.Nullable(Of Double)
    
    Private billingLatitudeFieldSpecified As Boolean
    
    Private billingLongitudeField As System.Nullable(Of Double)
    
    Private billingLongitudeFieldSpecified As Boolean
    
    Private billingPostalCodeField As String
    
    Private billingStateField As String
    
    Private billingStreetField As String
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' Signer fields come in two shapes. The company signer is typed as User, while the customer
    ''' signer further down is typed as Contact. Each one is paired with a separate identifier
    ''' string and a date.
    ''' </summary>
    Private companySignedField As User
    
    Private companySignedDateField As System.Nullable(Of Date)
    
    Private companySignedDateFieldSpecified As Boolean
    
    Private companySignedIdField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private contractContactRolesField As QueryResult
    
    Private contractNumberField As String
    
    ''' <summary>
    ''' Holds the term as a Nullable Integer with no range check, so zero or negative values are
    ''' stored and sent as given.
    ''' </summary>
    Private contractTermField As System.Nullable(Of Integer)
    
    Private contractTermFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private customerSignedField As Contact
    
    Private customerSignedDateField As System.Nullable(Of Date)
    
    Private customerSignedDateFieldSpecified As Boolean
    
    Private customerSignedIdField As String
    
    Private customerSignedTitleField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    Private endDateField As System.Nullable(Of Date)
    
    Private endDateFieldSpecified As Boolean
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Because it is a Nullable Boolean, this field has three distinct states: Nothing, False and
    ''' True. Callers must not read Nothing as False, since the serializer writes the two
    ''' differently when the flag is set.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastApprovedDateField As System.Nullable(Of Date)
    
    Private lastApprovedDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    Private opportunitiesField As QueryResult
    
    Private ownerField As User
    
    ''' <summary>
    ''' A plain string with no format rule enforced here. Whatever text is assigned is serialized
    ''' verbatim, and Nothing becomes a nil element.
    ''' </summary>
    Private ownerExpirationNoticeField As String
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private quotesField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private shippingAddressField As address
    
    Private shippingCityField As String
    
    Private shippingCountryField As String
    
    Private shippingGeocodeAccuracyField As String
    
    Private shippingLatitudeField As System.Nullable(Of Double)
    
    Private shippingLatitudeFieldSpecified As Boolean
    
    Private shippingLongitudeField As System.Nullable(Of Double)
    
    Private shippingLongitudeFieldSpecified As Boolean
    
    Private shippingPostalCodeField As String
    
    Private shippingStateField As String
    
    Private shippingStreetField As String
    
    Private specialTermsField As String
    
    ''' <summary>
    ''' Stored separately from specialTermsField. No code here shortens, copies or otherwise derives
    ''' this value from the full special terms text.
    ''' </summary>
    Private specialTerms_short__cField As String
    
    Private startDateField As System.Nullable(Of Date)
    
    Private startDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Status and statusCode are independent strings. Setting one does not update or validate the
    ''' other.
    ''' </summary>
    Private statusField As String
    
    Private statusCodeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Unlike the QueryResult members, this holds a single UserRecordAccess object rather than a
    ''' set of records.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Although the name differs in style from its neighbours, this field is a QueryResult like the
    ''' other child record sets and is handled the same way.
    ''' </summary>
    Private installierte_Produkte__rField As QueryResult
    
    Private short_Comment__cField As String
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing value serialize as an element carrying xsi:nil="true"
    ''' instead of being left out. As a result, each unset reference-type property still appears in
    ''' the output, and reading a nil element leaves the property Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            ' Returns the stored reference itself rather than a copy, so changes a caller makes to
            ' the returned Account object are seen through this Contract as well.
            Return Me.accountField
        End Get
        Set
            ' Stores the caller's reference without copying or checking it. Nothing is accepted
            ' and produces a nil element on the next serialization.
            Me.accountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' No ElementName is given, so the XML element name is the property name, AccountId. Renaming
    ''' the property would change the element name and stop incoming XML from binding to it.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivatedBy() As User
        Get
            Return Me.activatedByField
        End Get
        Set
            Me.activatedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivatedById() As String
        Get
            Return Me.activatedByIdField
        End Get
        Set
            Me.activatedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Without a DataType setting this is written as an xs:dateTime, so the time of day is kept,
    ''' unlike the members marked DataType:="date".
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivatedDate() As System.Nullable(Of Date)
        Get
            Return Me.activatedDateField
        End Get
        Set
            Me.activatedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag from becoming an element of its own. XmlSerializer pairs it with
    ''' ActivatedDate by the Specified suffix. When writing, False suppresses the ActivatedDate
    ''' element even when a value is held; True with a value of Nothing writes a nil element. When
    ''' reading, the serializer sets the flag to True whenever the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActivatedDateSpecified() As Boolean
        Get
            Return Me.activatedDateFieldSpecified
        End Get
        Set
            Me.activatedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Child record sets like this one have no Specified flag, so whether they appear is governed
    ''' only by IsNullable. Nothing is written as nil, and an assigned QueryResult is written in
    ''' full.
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
    Public Property Approvals() As QueryResult
        Get
            Return Me.approvalsField
        End Get
        Set
            Me.approvalsField = value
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
    ''' Uses the address type for the compound value. Its contents are serialized through that
    ''' type's own members, which are defined outside this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingAddress() As address
        Get
            Return Me.billingAddressField
        End Get
        Set
            Me.billingAddressField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Billing component strings are written one by one, in the order their properties are
    ''' declared. Reordering these properties changes the order of the emitted elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingCity() As String
        Get
            Return Me.billingCityField
        End Get
        Set
            Me.billingCityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingCountry() As String
        Get
            Return Me.billingCountryField
        End Get
        Set
            Me.billingCountryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingGeocodeAccuracy() As String
        Get
            Return Me.billingGeocodeAccuracyField
        End Get
        Set
            Me.billingGeocodeAccuracyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer writes the Double in invariant-culture form, so the decimal separator does
    ''' not depend on the machine's locale. Out-of-range coordinates pass through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingLatitude() As System.Nullable(Of Double)
        Get
            Return Me.billingLatitudeField
        End Get
        Set
            Me.billingLatitudeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside BillingLatitude for the latitude to be sent. Assigning a value
    ''' alone leaves this False, and the element is then omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BillingLatitudeSpecified() As Boolean
        Get
            Return Me.billingLatitudeFieldSpecified
        End Get
        Set
            Me.billingLatitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingLongitude() As System.Nullable(Of Double)
        Get
            Return Me.billingLongitudeField
        End Get
        Set
            Me.billingLongitudeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Works independently of BillingLatitudeSpecified. Setting only this flag sends a longitude
    ''' without a latitude.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BillingLongitudeSpecified() As Boolean
        Get
            Return Me.billingLongitudeFieldSpecified
        End Get
        Set
            Me.billingLongitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingPostalCode() As String
        Get
            Return Me.billingPostalCodeField
        End Get
        Set
            Me.billingPostalCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingState() As String
        Get
            Return Me.billingStateField
        End Get
        Set
            Me.billingStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BillingStreet() As String
        Get
            Return Me.billingStreetField
        End Get
        Set
            Me.billingStreetField = value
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
    ''' Holds a User object for the company signer. It is not linked to CompanySignedId, so both
    ''' must be set if both are to be sent with matching values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompanySigned() As User
        Get
            Return Me.companySignedField
        End Get
        Set
            Me.companySignedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType:="date" writes only the date part as an xs:date. Any time of day held in the value
    ''' is dropped on the way out, and a value read back carries a time of midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property CompanySignedDate() As System.Nullable(Of Date)
        Get
            Return Me.companySignedDateField
        End Get
        Set
            Me.companySignedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Controls whether CompanySignedDate is written, following the same Specified rules as the
    ''' other flags in this class.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CompanySignedDateSpecified() As Boolean
        Get
            Return Me.companySignedDateFieldSpecified
        End Get
        Set
            Me.companySignedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompanySignedId() As String
        Get
            Return Me.companySignedIdField
        End Get
        Set
            Me.companySignedIdField = value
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
    Public Property ContractContactRoles() As QueryResult
        Get
            Return Me.contractContactRolesField
        End Get
        Set
            Me.contractContactRolesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContractNumber() As String
        Get
            Return Me.contractNumberField
        End Get
        Set
            Me.contractNumberField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Integer with no check on sign or size. Any Integer value is serialized as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContractTerm() As System.Nullable(Of Integer)
        Get
            Return Me.contractTermField
        End Get
        Set
            Me.contractTermField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A ContractTerm value is sent only when this flag is True. Leaving it False omits the element
    ''' even if ContractTerm holds a number.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ContractTermSpecified() As Boolean
        Get
            Return Me.contractTermFieldSpecified
        End Get
        Set
            Me.contractTermFieldSpecified = value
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
    ''' Written as a full xs:dateTime. Whether it is sent on write depends on CreatedDateSpecified.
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
    
    ''' <summary>
    ''' Typed as Contact rather than User, unlike CompanySigned. Code that handles both signers
    ''' cannot treat them as the same type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomerSigned() As Contact
        Get
            Return Me.customerSignedField
        End Get
        Set
            Me.customerSignedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another xs:date member: the time part is discarded on write, just as for CompanySignedDate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property CustomerSignedDate() As System.Nullable(Of Date)
        Get
            Return Me.customerSignedDateField
        End Get
        Set
            Me.customerSignedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CustomerSignedDateSpecified() As Boolean
        Get
            Return Me.customerSignedDateFieldSpecified
        End Get
        Set
            Me.customerSignedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomerSignedId() As String
        Get
            Return Me.customerSignedIdField
        End Get
        Set
            Me.customerSignedIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CustomerSignedTitle() As String
        Get
            Return Me.customerSignedTitleField
        End Get
        Set
            Me.customerSignedTitleField = value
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
    
    ''' <summary>
    ''' Serialized as an xs:date. Nothing in this class computes EndDate from StartDate and
    ''' ContractTerm, or checks that it falls after StartDate, so all three are sent exactly as
    ''' assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property EndDate() As System.Nullable(Of Date)
        Get
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EndDateSpecified() As Boolean
        Get
            Return Me.endDateFieldSpecified
        End Get
        Set
            Me.endDateFieldSpecified = value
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
    ''' The three-valued Boolean is written only when IsDeletedSpecified is True. In that case
    ''' Nothing produces a nil element and False produces an explicit false.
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
    ''' Declared with DataType:="date", so only the day is exchanged. LastApprovedDate below, by
    ''' contrast, keeps its time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property LastActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastActivityDateField
        End Get
        Set
            Me.lastActivityDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set
            Me.lastActivityDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as xs:dateTime with its time kept. It is controlled by LastApprovedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastApprovedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastApprovedDateField
        End Get
        Set
            Me.lastApprovedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastApprovedDateSpecified() As Boolean
        Get
            Return Me.lastApprovedDateFieldSpecified
        End Get
        Set
            Me.lastApprovedDateFieldSpecified = value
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
    
    ''' <summary>
    ''' Like the other date-time members, this one needs its Specified flag set to True before a
    ''' value is written.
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
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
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
    Public Property Opportunities() As QueryResult
        Get
            Return Me.opportunitiesField
        End Get
        Set
            Me.opportunitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The Owner object and the OwnerId string are separate properties. Changing the owner object
    ''' does not rewrite OwnerId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no validation here. An empty string is written as an empty element, while
    ''' Nothing is written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerExpirationNotice() As String
        Get
            Return Me.ownerExpirationNoticeField
        End Get
        Set
            Me.ownerExpirationNoticeField = value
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
    Public Property Quotes() As QueryResult
        Get
            Return Me.quotesField
        End Get
        Set
            Me.quotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Shipping values mirror the billing group: one compound address object plus independent
    ''' strings and coordinates, none of which update each other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingAddress() As address
        Get
            Return Me.shippingAddressField
        End Get
        Set
            Me.shippingAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingCity() As String
        Get
            Return Me.shippingCityField
        End Get
        Set
            Me.shippingCityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingCountry() As String
        Get
            Return Me.shippingCountryField
        End Get
        Set
            Me.shippingCountryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingGeocodeAccuracy() As String
        Get
            Return Me.shippingGeocodeAccuracyField
        End Get
        Set
            Me.shippingGeocodeAccuracyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Needs ShippingLatitudeSpecified set to True to be serialized. The value itself is not
    ''' checked.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingLatitude() As System.Nullable(Of Double)
        Get
            Return Me.shippingLatitudeField
        End Get
        Set
            Me.shippingLatitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShippingLatitudeSpecified() As Boolean
        Get
            Return Me.shippingLatitudeFieldSpecified
        End Get
        Set
            Me.shippingLatitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingLongitude() As System.Nullable(Of Double)
        Get
            Return Me.shippingLongitudeField
        End Get
        Set
            Me.shippingLongitudeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Independent of the latitude flag, so a caller must set both flags to send a full coordinate
    ''' pair.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShippingLongitudeSpecified() As Boolean
        Get
            Return Me.shippingLongitudeFieldSpecified
        End Get
        Set
            Me.shippingLongitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingPostalCode() As String
        Get
            Return Me.shippingPostalCodeField
        End Get
        Set
            Me.shippingPostalCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingState() As String
        Get
            Return Me.shippingStateField
        End Get
        Set
            Me.shippingStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingStreet() As String
        Get
            Return Me.shippingStreetField
        End Get
        Set
            Me.shippingStreetField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the full special terms text unchanged. Its length is not limited here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SpecialTerms() As String
        Get
            Return Me.specialTermsField
        End Get
        Set
            Me.specialTermsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is taken verbatim from the property name, including its underscores, so the
    ''' property must keep this exact spelling to bind to incoming XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SpecialTerms_short__c() As String
        Get
            Return Me.specialTerms_short__cField
        End Get
        Set
            Me.specialTerms_short__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as xs:date, so only the day is kept. It is sent only when StartDateSpecified is
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property StartDate() As System.Nullable(Of Date)
        Get
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StartDateSpecified() As Boolean
        Get
            Return Me.startDateFieldSpecified
        End Get
        Set
            Me.startDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text. Nothing here restricts it to a fixed set of values or keeps it consistent with
    ''' StatusCode.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StatusCode() As String
        Get
            Return Me.statusCodeField
        End Get
        Set
            Me.statusCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another xs:dateTime member gated by its Specified flag. Reading XML that contains the
    ''' element sets the flag to True automatically.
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
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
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
    ''' The property shares its name with its type, which Visual Basic allows. Inside this class,
    ''' the bare name UserRecordAccess therefore refers to the property rather than the type.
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
    ''' The lower-case first letter is part of the element name written and expected in XML.
    ''' Renaming the property for style would break binding.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installierte_Produkte__r() As QueryResult
        Get
            Return Me.installierte_Produkte__rField
        End Get
        Set
            Me.installierte_Produkte__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other members, this is a plain pass-through string. The exact property spelling
    ''' doubles as the XML element name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property short_Comment__c() As String
        Get
            Return Me.short_Comment__cField
        End Get
        Set
            Me.short_Comment__cField = value
        End Set
    End Property
End Class

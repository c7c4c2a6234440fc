' Holds one quote record as a plain data object, extending sObject, that XmlSerializer reads from
' and writes to XML in the sobject namespace named by the XmlType attribute. Each public property
' only returns or stores its private backing field, with no checks, derived values or links
' between properties, so any consistency between related values is the caller's job. Nullable
' number, date and Boolean values come in pairs with a Boolean Specified property, and the
' serializer writes such an element only when that flag is True. Reference, string and child-query
' properties have no flag and are written as xsi:nil elements when Nothing. Element names follow
' the property names. Elements are in practice written in declaration order, after the base class
' members. DebuggerStepThrough makes the debugger step over these accessors.
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class Quote
    Inherits sObject

    ''' <summary>
    ''' Backing fields hold no logic of their own. Because the class is marked Serializable, runtime
    ''' serialization records them under these private names, so renaming one changes that stored
    ''' form even though the XML names come from the public properties. accountField and
    ''' accountIdField are separate values that nothing here keeps in step.
    ''' </summary>
    Private accountField As Account

    Private accountIdField As String

    ''' <summary>
    ''' Child relationship collections are held as QueryResult references. They stay Nothing until a
    ''' caller assigns them or the deserializer meets that element in the incoming XML.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    ''' <summary>
    ''' Compound address value stored apart from the separate additional city, country, geocode
    ''' accuracy, latitude, longitude, name, postal code, state and street fields that follow.
    ''' Writing one never updates the others.
    ''' </summary>
    Private additionalAddressField As address

    Private additionalCityField As String

    Private additionalCountryField As String

    Private additionalGeocodeAccuracyField As String

    ''' <summary>
    ''' Latitude and longitude are Nullable(Of Double) with a Specified Boolean beside them.
    ''' Together they give three distinct states: element absent, element nil, or a numeric value.
    ''' </summary>
    Private additionalLatitudeField As System.Nullable(Of Double)

    ''' <summary>
    ''' Starts False, as every Boolean field does by default, so a newly created Quote leaves out
    ''' the additional latitude element until this flag is raised.
    ''' </summary>
    Private additionalLatitudeFieldSpecified As Boolean

    Private additionalLongitudeField As System.Nullable(Of Double)

    Private additionalLongitudeFieldSpecified As Boolean

    Private additionalNameField As String

    Private additionalPostalCodeField As String

    Private additionalStateField As String

    Private additionalStreetField As String

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    ''' <summary>
    ''' The billing group uses the same layout as the additional group: one compound address plus
    ''' separate component fields, none computed from another.
    ''' </summary>
    Private billingAddressField As address

    Private billingCityField As String

    Private billingCountryField As String

    Private billingGeocodeAccuracyField As String

    Private billingLatitudeField As System.Nullable(Of Double)

    Private billingLatitudeFieldSpecified As Boolean

    Private billingLongitudeField As System.Nullable(Of Double)

    Private billingLongitudeFieldSpecified As Boolean

    Private billingNameField As String

    Private billingPostalCodeField As String

    Private billingStateField As String

    Private billingStreetField As String

    ''' <summary>
    ''' Three-valued flag that can be Nothing, True or False. With its Specified partner False the
    ''' element is left out entirely, which the receiver sees differently from an explicit False.
    ''' </summary>
    Private canCreateQuoteLineItemsField As System.Nullable(Of Boolean)

    Private canCreateQuoteLineItemsFieldSpecified As Boolean

    Private combinedAttachmentsField As QueryResult

    Private contactField As Contact

    Private contactIdField As String

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Date fields whose property carries no DataType setting are written in xs:dateTime form, time
    ''' of day included.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private descriptionField As String

    ''' <summary>
    ''' Held as a Double. This class neither checks its range nor applies it to any of the total
    ''' fields.
    ''' </summary>
    Private discountField As System.Nullable(Of Double)

    Private discountFieldSpecified As Boolean

    Private emailField As String

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    ''' <summary>
    ''' Unlike the other dates, its property maps to xs:date, so only the calendar day survives a
    ''' round trip through XML.
    ''' </summary>
    Private expirationDateField As System.Nullable(Of Date)

    Private expirationDateFieldSpecified As Boolean

    Private faxField As String

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    ''' <summary>
    ''' The grand total, subtotal, tax, shipping and handling, and total price fields are
    ''' independent stored values. None of them is computed from the others in this class.
    ''' </summary>
    Private grandTotalField As System.Nullable(Of Double)

    Private grandTotalFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isSyncingField As System.Nullable(Of Boolean)

    Private isSyncingFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastReferencedDateField As System.Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As System.Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Integer count stored apart from quoteLineItemsField. It is not derived from the number of
    ''' records held in that QueryResult.
    ''' </summary>
    Private lineItemCountField As System.Nullable(Of Integer)

    Private lineItemCountFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private nameField As String

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    Private openActivitiesField As QueryResult

    Private opportunityField As Opportunity

    Private opportunityIdField As String

    ''' <summary>
    ''' Typed as Name, which is a type distinct from the String held in nameField.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private phoneField As String

    Private pricebook2Field As Pricebook2

    Private pricebook2IdField As String

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private quoteDocumentsField As QueryResult

    Private quoteLineItemsField As QueryResult

    Private quoteNumberField As String

    ''' <summary>
    ''' Third address group, laid out as compound value plus components in the same way as the
    ''' billing and additional groups.
    ''' </summary>
    Private quoteToAddressField As address

    Private quoteToCityField As String

    Private quoteToCountryField As String

    Private quoteToGeocodeAccuracyField As String

    Private quoteToLatitudeField As System.Nullable(Of Double)

    Private quoteToLatitudeFieldSpecified As Boolean

    Private quoteToLongitudeField As System.Nullable(Of Double)

    Private quoteToLongitudeFieldSpecified As Boolean

    Private quoteToNameField As String

    Private quoteToPostalCodeField As String

    Private quoteToStateField As String

    Private quoteToStreetField As String

    Private shippingAddressField As address

    Private shippingCityField As String

    Private shippingCountryField As String

    Private shippingGeocodeAccuracyField As String

    ''' <summary>
    ''' A Double amount, not an address component, even though it sits among the shipping address
    ''' fields in the alphabetical run.
    ''' </summary>
    Private shippingHandlingField As System.Nullable(Of Double)

    Private shippingHandlingFieldSpecified As Boolean

    Private shippingLatitudeField As System.Nullable(Of Double)

    Private shippingLatitudeFieldSpecified As Boolean

    Private shippingLongitudeField As System.Nullable(Of Double)

    Private shippingLongitudeFieldSpecified As Boolean

    Private shippingNameField As String

    Private shippingPostalCodeField As String

    Private shippingStateField As String

    Private shippingStreetField As String

    Private statusField As String

    Private subtotalField As System.Nullable(Of Double)

    Private subtotalFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private taxField As System.Nullable(Of Double)

    Private taxFieldSpecified As Boolean

    Private totalPriceField As System.Nullable(Of Double)

    Private totalPriceFieldSpecified As Boolean

    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' Fields ending in __c keep that exact spelling, double underscore included, in their public
    ''' property names. From there the spelling passes into the XML element names.
    ''' </summary>
    Private wood_total_price__cField As System.Nullable(Of Double)

    Private wood_total_price__cFieldSpecified As Boolean

    ''' <summary>
    ''' Plain String with no format or length check.
    ''' </summary>
    Private extern_Id__cField As String

    Private sum_Intercompany_price_EUR__cField As System.Nullable(Of Double)

    Private sum_Intercompany_price_EUR__cFieldSpecified As Boolean

    ''' <summary>
    ''' IsNullable:=true makes the serializer write a Nothing account as an element marked
    ''' xsi:nil="true" instead of omitting it. Reading such an element back gives Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            ' Returns the stored reference as it is. No lookup or query happens here, so Nothing
            ' just means nothing was assigned or received.
            Return Me.accountField
        End Get
        Set
            ' Accepts any value, Nothing included, without validation. AccountId is left
            ' unchanged.
            Me.accountField = value
        End Set
    End Property

    ''' <summary>
    ''' The attribute gives no ElementName, so the element is named exactly AccountId. Renaming the
    ''' property renames the element in the XML.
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
    ''' The getter hands back the QueryResult unchanged and fetches nothing further. A Nothing here
    ''' only means the element was absent or never set.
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
    ''' Stored independently of AdditionalCity, AdditionalStreet and the other additional component
    ''' properties. Setting it does not fill them in, and setting them does not rebuild it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalAddress() As address
        Get
            Return Me.additionalAddressField
        End Get
        Set
            Me.additionalAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalCity() As String
        Get
            Return Me.additionalCityField
        End Get
        Set
            Me.additionalCityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalCountry() As String
        Get
            Return Me.additionalCountryField
        End Get
        Set
            Me.additionalCountryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalGeocodeAccuracy() As String
        Get
            Return Me.additionalGeocodeAccuracyField
        End Get
        Set
            Me.additionalGeocodeAccuracyField = value
        End Set
    End Property

    ''' <summary>
    ''' Value half of a value/flag pair. The serializer writes this element only when
    ''' AdditionalLatitudeSpecified is True, and writes it as xsi:nil if the value is then Nothing.
    ''' Example: assigning 48.2 while the flag stays False sends no latitude element at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalLatitude() As System.Nullable(Of Double)
        Get
            Return Me.additionalLatitudeField
        End Get
        Set
            ' Storing a value does not raise AdditionalLatitudeSpecified. A caller that wants the
            ' element sent must set that flag as well.
            Me.additionalLatitudeField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it through the name
    ''' pattern of the property name followed by Specified, so renaming either member breaks the
    ''' pairing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AdditionalLatitudeSpecified() As Boolean
        Get
            Return Me.additionalLatitudeFieldSpecified
        End Get
        Set
            ' Setting the flag True while AdditionalLatitude is Nothing makes the serializer emit
            ' a nil latitude element rather than none.
            Me.additionalLatitudeFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalLongitude() As System.Nullable(Of Double)
        Get
            Return Me.additionalLongitudeField
        End Get
        Set
            Me.additionalLongitudeField = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of the latitude flag. Sending a full coordinate pair needs both flags set to
    ''' True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AdditionalLongitudeSpecified() As Boolean
        Get
            Return Me.additionalLongitudeFieldSpecified
        End Get
        Set
            Me.additionalLongitudeFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalName() As String
        Get
            Return Me.additionalNameField
        End Get
        Set
            Me.additionalNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalPostalCode() As String
        Get
            Return Me.additionalPostalCodeField
        End Get
        Set
            Me.additionalPostalCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalState() As String
        Get
            Return Me.additionalStateField
        End Get
        Set
            Me.additionalStateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalStreet() As String
        Get
            Return Me.additionalStreetField
        End Get
        Set
            Me.additionalStreetField = value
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
    ''' Compound billing address, kept separate from BillingCity, BillingStreet and the other
    ''' billing component properties, all of which are set on their own.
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
    ''' Same value/flag rule as the additional latitude: BillingLatitude reaches the XML only when
    ''' this is True.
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
    Public Property BillingName() As String
        Get
            Return Me.billingNameField
        End Get
        Set
            Me.billingNameField = value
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

    ''' <summary>
    ''' Nullable Boolean whose element appears only when CanCreateQuoteLineItemsSpecified is True.
    ''' The caller can therefore choose between no element, nil, True and False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanCreateQuoteLineItems() As System.Nullable(Of Boolean)
        Get
            Return Me.canCreateQuoteLineItemsField
        End Get
        Set
            Me.canCreateQuoteLineItemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Left False by default, so this element stays out of outgoing XML unless the flag is set.
    ''' When incoming XML contains the element, the deserializer sets it to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanCreateQuoteLineItemsSpecified() As Boolean
        Get
            Return Me.canCreateQuoteLineItemsFieldSpecified
        End Get
        Set
            Me.canCreateQuoteLineItemsFieldSpecified = value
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
    ''' Contact and ContactId are separate properties. Assigning a Contact object leaves ContactId
    ''' as it was, and the serializer writes whichever of the two are set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact() As Contact
        Get
            Return Me.contactField
        End Get
        Set
            Me.contactField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactId() As String
        Get
            Return Me.contactIdField
        End Get
        Set
            Me.contactIdField = value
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
    ''' No DataType setting, so the value is written as xs:dateTime with its time of day, unlike
    ''' ExpirationDate.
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
    ''' Lets callers tell an absent CreatedDate from a present one after reading, since the
    ''' deserializer raises this flag when the element is found.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Example: Discount = 10 with DiscountSpecified left False produces no Discount element, and
    ''' no other amount on this object changes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Discount() As System.Nullable(Of Double)
        Get
            Return Me.discountField
        End Get
        Set
            Me.discountField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set True alongside Discount for the value to be sent. Setting it True with Discount
    ''' at Nothing sends a nil Discount.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DiscountSpecified() As Boolean
        Get
            Return Me.discountFieldSpecified
        End Get
        Set
            Me.discountFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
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

    ''' <summary>
    ''' DataType:="date" maps this property to xs:date. Only year, month and day are written, and a
    ''' value read back has no time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property ExpirationDate() As System.Nullable(Of Date)
        Get
            Return Me.expirationDateField
        End Get
        Set
            ' Any time part of the assigned Date is kept in memory but is not written, because of
            ' the xs:date mapping above.
            Me.expirationDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Like every Specified flag here, defaults to False, so ExpirationDate is omitted from new
    ''' objects until this is raised.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpirationDateSpecified() As Boolean
        Get
            Return Me.expirationDateFieldSpecified
        End Get
        Set
            Me.expirationDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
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
    ''' Stored as given, never recalculated. Example: setting Subtotal to 100 and Tax to 20 leaves
    ''' GrandTotal at whatever it held before, possibly Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GrandTotal() As System.Nullable(Of Double)
        Get
            Return Me.grandTotalField
        End Get
        Set
            Me.grandTotalField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GrandTotalSpecified() As Boolean
        Get
            Return Me.grandTotalFieldSpecified
        End Get
        Set
            Me.grandTotalFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Boolean. Together with IsDeletedSpecified it can mean not sent, nil, True or False.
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
    ''' Same three-state pattern as IsDeleted, driven by IsSyncingSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsSyncing() As System.Nullable(Of Boolean)
        Get
            Return Me.isSyncingField
        End Get
        Set
            Me.isSyncingField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsSyncingSpecified() As Boolean
        Get
            Return Me.isSyncingFieldSpecified
        End Get
        Set
            Me.isSyncingFieldSpecified = value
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

    ''' <summary>
    ''' Integer count that is stored, not counted. QuoteLineItems may hold a different number of
    ''' records and nothing here reconciles the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LineItemCount() As System.Nullable(Of Integer)
        Get
            Return Me.lineItemCountField
        End Get
        Set
            Me.lineItemCountField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls whether LineItemCount appears in outgoing XML. It is False by default and True
    ''' after reading an element that was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LineItemCountSpecified() As Boolean
        Get
            Return Me.lineItemCountFieldSpecified
        End Get
        Set
            Me.lineItemCountFieldSpecified = value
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

    ''' <summary>
    ''' String name of the record, unrelated to the Name type used by the Owner property.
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
    Public Property Opportunity() As Opportunity
        Get
            Return Me.opportunityField
        End Get
        Set
            Me.opportunityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityId() As String
        Get
            Return Me.opportunityIdField
        End Get
        Set
            Me.opportunityIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Name rather than User, unlike CreatedBy and LastModifiedBy. OwnerId is stored
    ''' separately and is not kept in step with it.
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
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property

    ''' <summary>
    ''' Related price book object, stored apart from Pricebook2Id. Neither property updates the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Pricebook2() As Pricebook2
        Get
            Return Me.pricebook2Field
        End Get
        Set
            Me.pricebook2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Pricebook2Id() As String
        Get
            Return Me.pricebook2IdField
        End Get
        Set
            Me.pricebook2IdField = value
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
    Public Property QuoteDocuments() As QueryResult
        Get
            Return Me.quoteDocumentsField
        End Get
        Set
            Me.quoteDocumentsField = value
        End Set
    End Property

    ''' <summary>
    ''' Child line item records as a QueryResult. LineItemCount is not derived from it, and
    ''' assigning it changes no total.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteLineItems() As QueryResult
        Get
            Return Me.quoteLineItemsField
        End Get
        Set
            Me.quoteLineItemsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteNumber() As String
        Get
            Return Me.quoteNumberField
        End Get
        Set
            Me.quoteNumberField = value
        End Set
    End Property

    ''' <summary>
    ''' Compound quote-to address, separate from QuoteToCity, QuoteToStreet and the other quote-to
    ''' component properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToAddress() As address
        Get
            Return Me.quoteToAddressField
        End Get
        Set
            Me.quoteToAddressField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToCity() As String
        Get
            Return Me.quoteToCityField
        End Get
        Set
            Me.quoteToCityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToCountry() As String
        Get
            Return Me.quoteToCountryField
        End Get
        Set
            Me.quoteToCountryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToGeocodeAccuracy() As String
        Get
            Return Me.quoteToGeocodeAccuracyField
        End Get
        Set
            Me.quoteToGeocodeAccuracyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToLatitude() As System.Nullable(Of Double)
        Get
            Return Me.quoteToLatitudeField
        End Get
        Set
            Me.quoteToLatitudeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuoteToLatitudeSpecified() As Boolean
        Get
            Return Me.quoteToLatitudeFieldSpecified
        End Get
        Set
            Me.quoteToLatitudeFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToLongitude() As System.Nullable(Of Double)
        Get
            Return Me.quoteToLongitudeField
        End Get
        Set
            Me.quoteToLongitudeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuoteToLongitudeSpecified() As Boolean
        Get
            Return Me.quoteToLongitudeFieldSpecified
        End Get
        Set
            Me.quoteToLongitudeFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToName() As String
        Get
            Return Me.quoteToNameField
        End Get
        Set
            Me.quoteToNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToPostalCode() As String
        Get
            Return Me.quoteToPostalCodeField
        End Get
        Set
            Me.quoteToPostalCodeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToState() As String
        Get
            Return Me.quoteToStateField
        End Get
        Set
            Me.quoteToStateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property QuoteToStreet() As String
        Get
            Return Me.quoteToStreetField
        End Get
        Set
            Me.quoteToStreetField = value
        End Set
    End Property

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
    ''' Amount held apart from the totals. Setting it changes neither GrandTotal nor TotalPrice.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ShippingHandling() As System.Nullable(Of Double)
        Get
            Return Me.shippingHandlingField
        End Get
        Set
            Me.shippingHandlingField = value
        End Set
    End Property

    ''' <summary>
    ''' ShippingHandling is written only when this is True, and as nil when it is True and the value
    ''' is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ShippingHandlingSpecified() As Boolean
        Get
            Return Me.shippingHandlingFieldSpecified
        End Get
        Set
            Me.shippingHandlingFieldSpecified = value
        End Set
    End Property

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
    Public Property ShippingName() As String
        Get
            Return Me.shippingNameField
        End Get
        Set
            Me.shippingNameField = value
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
    ''' Stored independently of QuoteLineItems and of the totals. No summing takes place here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subtotal() As System.Nullable(Of Double)
        Get
            Return Me.subtotalField
        End Get
        Set
            Me.subtotalField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SubtotalSpecified() As Boolean
        Get
            Return Me.subtotalFieldSpecified
        End Get
        Set
            Me.subtotalFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as xs:dateTime with its time of day, and only when SystemModstampSpecified is True.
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
    ''' Example: Tax = 20 with TaxSpecified True writes a Tax element of 20, while GrandTotal and
    ''' TotalPrice keep their own values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tax() As System.Nullable(Of Double)
        Get
            Return Me.taxField
        End Get
        Set
            Me.taxField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TaxSpecified() As Boolean
        Get
            Return Me.taxFieldSpecified
        End Get
        Set
            Me.taxFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of Subtotal, Discount and GrandTotal. The class applies no arithmetic between
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalPrice() As System.Nullable(Of Double)
        Get
            Return Me.totalPriceField
        End Get
        Set
            Me.totalPriceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalPriceSpecified() As Boolean
        Get
            Return Me.totalPriceFieldSpecified
        End Get
        Set
            Me.totalPriceFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Plain reference to a UserRecordAccess object with no flag. It is written as nil when
    ''' Nothing.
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
    ''' The XML element name is taken from this property name exactly, double underscore and suffix
    ''' included, because no ElementName is given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Wood_total_price__c() As System.Nullable(Of Double)
        Get
            Return Me.wood_total_price__cField
        End Get
        Set
            Me.wood_total_price__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Pairs with Wood_total_price__c through the Specified naming pattern, so the two names must
    ''' change together.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Wood_total_price__cSpecified() As Boolean
        Get
            Return Me.wood_total_price__cFieldSpecified
        End Get
        Set
            Me.wood_total_price__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Starts with a lowercase letter, and XML element names are case-sensitive. Changing the case
    ''' of this property changes the element the serializer reads and writes.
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

    ''' <summary>
    ''' Nullable Double held without conversion or rounding. It is sent only when
    ''' sum_Intercompany_price_EUR__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sum_Intercompany_price_EUR__c() As System.Nullable(Of Double)
        Get
            Return Me.sum_Intercompany_price_EUR__cField
        End Get
        Set
            Me.sum_Intercompany_price_EUR__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Last value/flag pair in the class. It follows the same rule: XmlIgnore hides the flag, and a
    ''' False flag leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sum_Intercompany_price_EUR__cSpecified() As Boolean
        Get
            Return Me.sum_Intercompany_price_EUR__cFieldSpecified
        End Get
        Set
            ' Setting this True with the value at Nothing sends a nil element, and setting it
            ' False suppresses the element whatever the value.
            Me.sum_Intercompany_price_EUR__cFieldSpecified = value
        End Set
    End Property
End Class

' Carries one account record between this program and a SOAP service. Each value lives in a
' private field and is reached through a property whose getter returns it and whose setter stores
' it without checks. The XML serializer reads the public properties and their attributes, not the
' fields, so property names fix the element names on the wire. Every value-typed property has a
' Boolean ...Specified partner that decides whether its element is written at all. Related data
' arrives as QueryResult, nested Account, User, address or location objects, or identifier
' strings, and nothing here keeps a nested object and its identifier in agreement.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' These attributes only steer tooling and serialization. GeneratedCode tags the class as output of
''' the XML schema tools. Serializable admits instances to runtime serialization.
''' DebuggerStepThrough makes step-into pass over every accessor. DesignerCategory("code") opens the
''' file in the code editor rather than a designer. XmlType places the type in the enterprise
''' sObject namespace, so the serializer writes and expects its XML type under that namespace
''' string; a changed string would no longer match XML that uses the current one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Account
    Inherits sObject

    ''' <summary>
    ''' Every QueryResult field starts as Nothing and is filled only when deserialized XML holds the
    ''' matching element. Code that walks these results should test for Nothing first, because an
    ''' Account built in memory, or read from a response without that element, carries no
    ''' QueryResult at all.
    ''' </summary>
    Private accountContactRolesField As QueryResult

    ''' <summary>
    ''' String fields start as Nothing rather than as a zero-length string. Their properties set
    ''' IsNullable, so Nothing is written as an element with xsi:nil="true", while a zero-length
    ''' string is written as an element with no content. The two therefore reach the service as
    ''' different XML.
    ''' </summary>
    Private accountNumberField As String

    Private accountPartnersFromField As QueryResult

    Private accountPartnersToField As QueryResult

    Private accountSourceField As String

    Private accountTeamMembersField As QueryResult

    Private account_Classifications__rField As QueryResult

    Private account_Subsidiaries__rField As QueryResult

    Private account_Type__cField As String

    Private activityHistoriesField As QueryResult

    Private address_type__cField As String

    Private alfrescoSearch__cField As String

    ''' <summary>
    ''' Value-typed data is held as Nullable so that a nil element can be represented. Together with
    ''' annualRevenueFieldSpecified this gives three possible outputs: element omitted, element
    ''' marked nil, or a number.
    ''' </summary>
    Private annualRevenueField As System.Nullable(Of Double)

    ''' <summary>
    ''' Defaults to False, so a new Account that is written out omits AnnualRevenue entirely.
    ''' Example: setting AnnualRevenue = 1500000 alone still sends nothing; only after
    ''' AnnualRevenueSpecified = True does the serializer write
    ''' &lt;AnnualRevenue&gt;1500000&lt;/AnnualRevenue&gt;.
    ''' </summary>
    Private annualRevenueFieldSpecified As Boolean

    Private assetsField As QueryResult

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    ''' <summary>
    ''' The compound billing address is held apart from the billing city, country, geocode accuracy,
    ''' latitude, longitude, postal code, state and street fields that follow. No member copies
    ''' values between them, so setting BillingCity leaves billingAddressField unchanged, and the
    ''' reverse is also true.
    ''' </summary>
    Private billingAddressField As address

    Private billingCityField As String

    Private billingCountryField As String

    Private billingGeocodeAccuracyField As String

    ''' <summary>
    ''' Latitude and longitude are independent Nullable values with independent Specified flags, so
    ''' sending one coordinate does not send the other. Example: BillingLatitudeSpecified = True
    ''' with BillingLongitudeSpecified left False writes a latitude element and no longitude
    ''' element.
    ''' </summary>
    Private billingLatitudeField As System.Nullable(Of Double)

    Private billingLatitudeFieldSpecified As Boolean

    Private billingLongitudeField As System.Nullable(Of Double)

    Private billingLongitudeFieldSpecified As Boolean

    Private billingPostalCodeField As String

    Private billingStateField As String

    Private billingStreetField As String

    Private cNPJ_number__cField As String

    Private casesField As QueryResult

    Private channelProgramMembersField As QueryResult

    Private childAccountsField As QueryResult

    Private city_2__cField As String

    Private city__cField As String

    Private combinedAttachmentsField As QueryResult

    Private contactsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    Private contractsField As QueryResult

    Private countryLength__cField As System.Nullable(Of Double)

    Private countryLength__cFieldSpecified As Boolean

    Private countryRegionOK__cField As String

    Private country__cField As String

    Private country_region__cField As String

    Private country_region_length__cField As System.Nullable(Of Double)

    Private country_region_length__cFieldSpecified As Boolean

    ''' <summary>
    ''' The nested creator object and createdByIdField below are separate slots, and each is filled
    ''' only if the XML carried it. A record may hold the identifier while createdByField is still
    ''' Nothing, and changing one never updates the other.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Held as Nullable(Of Double), unlike the User object and identifier string of the
    ''' neighbouring creator fields. It is written and read as a number, such as 42, and never as an
    ''' identifier string or nested object.
    ''' </summary>
    Private createdBy_User__cField As System.Nullable(Of Double)

    Private createdBy_User__cFieldSpecified As Boolean

    ''' <summary>
    ''' Stored as a full date and time and serialized that way, because its property sets no
    ''' DataType. Compare lastActivityDateField, whose property keeps only the date part.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private creditIndicator__cField As String

    Private cross_Reference__cField As String

    Private currencyIsoCodeField As String

    Private descriptionField As String

    Private duplicateRecordItemsField As QueryResult

    ''' <summary>
    ''' A Nullable(Of Boolean) can hold Nothing, True or False, while its Specified flag separately
    ''' records whether the element is to be written or was read. Code that treats Nothing as False
    ''' cannot tell an unset value from an explicit False.
    ''' </summary>
    Private eU_Member__cField As System.Nullable(Of Boolean)

    Private eU_Member__cFieldSpecified As Boolean

    Private email__cField As String

    Private emailsField As QueryResult

    Private errors__cField As String

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private faxField As String

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private geocodeLastUpdated__cField As System.Nullable(Of Date)

    Private geocodeLastUpdated__cFieldSpecified As Boolean

    Private geocodeNeedsUpdated__cField As String

    Private geocodeTemp__cField As String

    Private gesellschaften__rField As QueryResult

    Private historiesField As QueryResult

    Private homepage__cField As String

    Private iE_number__cField As String

    Private image_Rendara_2__cField As String

    Private image_Rendara__cField As String

    Private image_Belbetix_2__cField As String

    Private image_Belbetix__cField As String

    Private industryField As String

    Private isCustomerPortalField As System.Nullable(Of Boolean)

    Private isCustomerPortalFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isPartnerField As System.Nullable(Of Boolean)

    Private isPartnerFieldSpecified As Boolean

    Private jigsawCompanyIdField As String

    Private languageCorrespondence__cField As String

    Private languageCountry__cField As String

    ''' <summary>
    ''' Its property carries DataType "date", so only the calendar date is written. Any time of day
    ''' in the stored value is dropped on output, and a value read back has midnight as its time.
    ''' </summary>
    Private lastActivityDateField As System.Nullable(Of Date)

    Private lastActivityDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastReferencedDateField As System.Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As System.Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    Private leads__rField As QueryResult

    Private lookedUpFromActivitiesField As QueryResult

    ''' <summary>
    ''' Holds a whole nested Account, so the type refers to itself. The serializer follows such
    ''' nesting recursively. An Account that reaches itself again through MasterRecord or Parent
    ''' makes serialization throw a circular-reference error instead of producing XML.
    ''' </summary>
    Private masterRecordField As Account

    Private masterRecordIdField As String

    Private meeting_Reports__rField As QueryResult

    Private messeberichte__rField As QueryResult

    Private nameField As String

    Private name2__cField As String

    Private name3__cField As String

    Private nearbyDistance__cField As System.Nullable(Of Double)

    Private nearbyDistance__cFieldSpecified As Boolean

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    ''' <summary>
    ''' Nullable(Of Integer) rather than Double, so only whole numbers fit. A fractional value such
    ''' as 12.5 in incoming XML makes deserialization throw. In storage it is unrelated to
    ''' numberOfEmployees__cField, which is a String.
    ''' </summary>
    Private numberOfEmployeesField As System.Nullable(Of Integer)

    Private numberOfEmployeesFieldSpecified As Boolean

    Private numberOfEmployees__cField As String

    Private offline_Availability__cField As String

    Private offline_Selection__cField As System.Nullable(Of Boolean)

    Private offline_Selection__cFieldSpecified As Boolean

    Private openActivitiesField As QueryResult

    Private opportunitiesField As QueryResult

    Private opportunities__rField As QueryResult

    Private opportunityPartnersToField As QueryResult

    Private ownerField As User

    Private ownerIdField As String

    ''' <summary>
    ''' Nested parent Account, held apart from parentIdField. Reading Parent.Name needs a Nothing
    ''' check even when ParentId is filled, because only the elements present in the XML are
    ''' populated.
    ''' </summary>
    Private parentField As Account

    Private parentEntitiesField As QueryResult

    Private parentIdField As String

    Private partnerFundAllocationsField As QueryResult

    Private partnerFundClaimsField As QueryResult

    Private partnerFundRequestsField As QueryResult

    Private partnersFromField As QueryResult

    Private partnersToField As QueryResult

    Private personasField As QueryResult

    Private phoneField As String

    Private phone_Extension_Country_Code__cField As String

    Private photoUrlField As String

    Private post_Office_Box_Zip__cField As String

    Private post_Office_Box__cField As String

    Private postsField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private providedAssetsField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    Private sAP_AUFSD__cField As String

    Private sAP_Debitor_HH__cField As System.Nullable(Of Boolean)

    Private sAP_Debitor_HH__cFieldSpecified As Boolean

    Private sAP_Fax_extension__cField As String

    Private sAP_HELP_AccountNumber__cField As String

    Private sAP_House_num__cField As String

    Private sAP_Phone_Country_Code__cField As String

    Private sAP_Street_2__cField As String

    Private sAP_Street__cField As String

    Private sAP_Tel_extension__cField As String

    Private sAP_accountgroup__cField As String

    Private sAP_accountgroup_image__cField As String

    Private salesReps__cField As String

    Private sales_Manager__rField As QueryResult

    Private sales_Rep_Accounts__rField As QueryResult

    Private sapAccountNumber__cField As String

    Private servicedAssetsField As QueryResult

    Private sharesField As QueryResult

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

    Private sicField As String

    Private sicDescField As String

    Private street_2__cField As String

    Private street__cField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private templateVizArt__Help_Date__cField As System.Nullable(Of Date)

    Private templateVizArt__Help_Date__cFieldSpecified As Boolean

    Private top_Level_Short_ID__cField As String

    Private topicAssignmentsField As QueryResult

    Private typeField As String

    Private uID_Switzerland__cField As String

    Private uIN_numbers__rField As QueryResult

    ''' <summary>
    ''' A single nested object rather than a QueryResult, so it holds at most one UserRecordAccess
    ''' per account.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private v_CompPP__cField As System.Nullable(Of Double)

    Private v_CompPP__cFieldSpecified As Boolean

    Private v_CompSWP__cField As System.Nullable(Of Double)

    Private v_CompSWP__cFieldSpecified As Boolean

    Private v_D_U_N_S__cField As String

    Private v_Emp__cField As String

    Private v_Industry__cField As String

    Private v_InstPP__cField As System.Nullable(Of Double)

    Private v_InstPP__cFieldSpecified As Boolean

    Private v_InstSWP__cField As System.Nullable(Of Double)

    Private v_InstSWP__cFieldSpecified As Boolean

    Private v_Opps_PP__cField As System.Nullable(Of Double)

    Private v_Opps_PP__cFieldSpecified As Boolean

    Private v_Opps_SWP__cField As System.Nullable(Of Double)

    Private v_Opps_SWP__cFieldSpecified As Boolean

    Private v_PotentialCalcPP__cField As String

    Private v_PotentialCalcSWP__cField As String

    Private v_PotentialPPOverall__cField As String

    Private v_PotentialPP__cField As String

    Private v_PotentialSWPOverall__cField As String

    Private v_PotentialSWP__cField As String

    Private v_ProdlCalcPP__cField As System.Nullable(Of Double)

    Private v_ProdlCalcPP__cFieldSpecified As Boolean

    Private v_ProdlCalcSWP__cField As System.Nullable(Of Double)

    Private v_ProdlCalcSWP__cFieldSpecified As Boolean

    Private v_Product1_PP__cField As String

    Private v_Product1_SWP__cField As String

    Private v_Product2_PP__cField As String

    Private v_Product2_SWP__cField As String

    Private v_ProductGroup_PP__cField As String

    Private v_ProductGroup_SWP__cField As String

    Private v_SUM_ACTIVITIES__cField As System.Nullable(Of Double)

    Private v_SUM_ACTIVITIES__cFieldSpecified As Boolean

    Private v_SUM_VISITS__cField As System.Nullable(Of Double)

    Private v_SUM_VISITS__cFieldSpecified As Boolean

    Private v_ZERO_PP__cField As System.Nullable(Of Boolean)

    Private v_ZERO_PP__cFieldSpecified As Boolean

    Private v_ZERO_SWP__cField As System.Nullable(Of Boolean)

    Private v_ZERO_SWP__cFieldSpecified As Boolean

    Private v_openOppsPP__cField As System.Nullable(Of Double)

    Private v_openOppsPP__cFieldSpecified As Boolean

    Private v_openOppsSWP__cField As System.Nullable(Of Double)

    Private v_openOppsSWP__cFieldSpecified As Boolean

    Private vertriebspartner__cField As String

    Private websiteField As String

    Private belbetix_Gesellschaften_Infos__rField As QueryResult

    Private world_Region__cField As String

    Private zIPLength__cField As System.Nullable(Of Double)

    Private zIPLength__cFieldSpecified As Boolean

    Private zIP__cField As String

    Private account_status_image__cField As String

    Private autoassignSolidWood__cField As System.Nullable(Of Boolean)

    Private autoassignSolidWood__cFieldSpecified As Boolean

    Private autoassign__cField As System.Nullable(Of Boolean)

    Private autoassign__cFieldSpecified As Boolean

    Private autoreassign__cField As System.Nullable(Of Boolean)

    Private autoreassign__cFieldSpecified As Boolean

    ''' <summary>
    ''' This value, the longitude below and the location object in coordinates__cField are three
    ''' independent slots. Nothing derives the separate latitude and longitude from the location, or
    ''' the location from them.
    ''' </summary>
    Private coordinates__Latitude__sField As System.Nullable(Of Double)

    Private coordinates__Latitude__sFieldSpecified As Boolean

    Private coordinates__Longitude__sField As System.Nullable(Of Double)

    Private coordinates__Longitude__sFieldSpecified As Boolean

    Private coordinates__cField As location

    Private correct_post_address__cField As String

    Private credit_block__cField As System.Nullable(Of Boolean)

    Private credit_block__cFieldSpecified As Boolean

    ''' <summary>
    ''' Held as Nullable(Of Boolean), so it carries only true, false or Nothing, never an amount. A
    ''' numeric element such as 5000 in incoming XML fails to convert and makes deserialization
    ''' throw.
    ''' </summary>
    Private credit_limit__cField As System.Nullable(Of Boolean)

    Private credit_limit__cFieldSpecified As Boolean

    Private custom_field_1__cField As String

    Private custom_field_2__cField As String

    Private custom_field_3__cField As String

    Private custom_field_4__cField As String

    Private extern_Accountnumber__cField As String

    Private installed_Group_Product__cField As System.Nullable(Of Boolean)

    Private installed_Group_Product__cFieldSpecified As Boolean

    Private installed_product_histories__rField As QueryResult

    Private installed_products__rField As QueryResult

    Private internRemarks__cField As String

    Private isparent__cField As System.Nullable(Of Boolean)

    Private isparent__cFieldSpecified As Boolean

    Private key_account__cField As System.Nullable(Of Boolean)

    Private key_account__cFieldSpecified As Boolean

    Private key_account_name__cField As String

    Private local_letter_address__cField As String

    Private mobilephone__cField As String

    Private phone_extension__cField As String

    Private possibleDuplicates__cField As String

    Private reason_inactive__cField As String

    Private sort_term__cField As String

    Private state__cField As String

    ''' <summary>
    ''' IsNullable:=true makes the serializer write &lt;AccountContactRoles xsi:nil="true"/&gt; when
    ''' the property is Nothing instead of leaving the element out, and a nil element read back
    ''' leaves it Nothing. Reference-typed properties in this class have no Specified partner and
    ''' all set IsNullable, so each one is present in every output, either with content or as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountContactRoles() As QueryResult
        Get
            ' Getters here only return the backing field. There is no lazy loading and no default,
            ' so a value is present only if a setter or the deserializer stored one.
            Return Me.accountContactRolesField
        End Get
        Set
            ' Setters store the value without checks and raise no change notification. Assigning
            ' Nothing clears the slot, and the order in which properties are assigned makes no
            ' difference to the stored state.
            Me.accountContactRolesField = value
        End Set
    End Property

    ''' <summary>
    ''' No ElementName is given, so the element is named exactly after the property: AccountNumber.
    ''' Renaming the property renames the XML element it reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountNumber() As String
        Get
            Return Me.accountNumberField
        End Get
        Set
            Me.accountNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountPartnersFrom() As QueryResult
        Get
            Return Me.accountPartnersFromField
        End Get
        Set
            Me.accountPartnersFromField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountPartnersTo() As QueryResult
        Get
            Return Me.accountPartnersToField
        End Get
        Set
            Me.accountPartnersToField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountSource() As String
        Get
            Return Me.accountSourceField
        End Get
        Set
            Me.accountSourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountTeamMembers() As QueryResult
        Get
            Return Me.accountTeamMembersField
        End Get
        Set
            Me.accountTeamMembersField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account_Classifications__r() As QueryResult
        Get
            Return Me.account_Classifications__rField
        End Get
        Set
            Me.account_Classifications__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account_Subsidiaries__r() As QueryResult
        Get
            Return Me.account_Subsidiaries__rField
        End Get
        Set
            Me.account_Subsidiaries__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account_Type__c() As String
        Get
            Return Me.account_Type__cField
        End Get
        Set
            Me.account_Type__cField = value
        End Set
    End Property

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
    Public Property Address_type__c() As String
        Get
            Return Me.address_type__cField
        End Get
        Set
            Me.address_type__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlfrescoSearch__c() As String
        Get
            Return Me.alfrescoSearch__cField
        End Get
        Set
            Me.alfrescoSearch__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Reading AnnualRevenue.Value throws InvalidOperationException when no value was stored, so
    ''' callers should test HasValue first. Setting a value here does not touch
    ''' AnnualRevenueSpecified, which must also be set for the value to be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AnnualRevenue() As System.Nullable(Of Double)
        Get
            Return Me.annualRevenueField
        End Get
        Set
            Me.annualRevenueField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by name, the
    ''' property name plus Specified, checks it when writing and sets it when reading. Example:
    ''' deserializing &lt;AnnualRevenue&gt;2500.5&lt;/AnnualRevenue&gt; gives AnnualRevenue = 2500.5
    ''' and AnnualRevenueSpecified = True; if the element is absent, both keep their defaults,
    ''' Nothing and False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AnnualRevenueSpecified() As Boolean
        Get
            Return Me.annualRevenueFieldSpecified
        End Get
        Set
            Me.annualRevenueFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Assets() As QueryResult
        Get
            Return Me.assetsField
        End Get
        Set
            Me.assetsField = value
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
    ''' address is a lower-case type name and is used as it stands. The element carries the property
    ''' name BillingAddress. Because the property is reference-typed and nillable, Nothing is still
    ''' written, as a nil element.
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

    ''' <summary>
    ''' Holds a Double that the serializer converts in invariant culture. A coordinate such as
    ''' 48.137 is therefore written with a dot as the decimal separator, whatever the current
    ''' thread's culture.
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
    ''' Must be set to True separately from BillingLatitudeSpecified. Sending a full coordinate pair
    ''' means setting both flags; otherwise only the flagged half reaches the XML.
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
    Public Property CNPJ_number__c() As String
        Get
            Return Me.cNPJ_number__cField
        End Get
        Set
            Me.cNPJ_number__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cases() As QueryResult
        Get
            Return Me.casesField
        End Get
        Set
            Me.casesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChannelProgramMembers() As QueryResult
        Get
            Return Me.channelProgramMembersField
        End Get
        Set
            Me.channelProgramMembersField = value
        End Set
    End Property

    ''' <summary>
    ''' Arrives as a QueryResult, not as a list of Account, while the single parent is a nested
    ''' Account in Parent. The two directions of the hierarchy therefore use different shapes and
    ''' need different reading code.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChildAccounts() As QueryResult
        Get
            Return Me.childAccountsField
        End Get
        Set
            Me.childAccountsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City_2__c() As String
        Get
            Return Me.city_2__cField
        End Get
        Set
            Me.city_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property City__c() As String
        Get
            Return Me.city__cField
        End Get
        Set
            Me.city__cField = value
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
    Public Property Contacts() As QueryResult
        Get
            Return Me.contactsField
        End Get
        Set
            Me.contactsField = value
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
    Public Property Contracts() As QueryResult
        Get
            Return Me.contractsField
        End Get
        Set
            Me.contractsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryLength__c() As System.Nullable(Of Double)
        Get
            Return Me.countryLength__cField
        End Get
        Set
            Me.countryLength__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Zero still needs the flag. CountryLength__c = 0 with this flag left False sends nothing,
    ''' which is not the same as sending &lt;CountryLength__c&gt;0&lt;/CountryLength__c&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CountryLength__cSpecified() As Boolean
        Get
            Return Me.countryLength__cFieldSpecified
        End Get
        Set
            Me.countryLength__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryRegionOK__c() As String
        Get
            Return Me.countryRegionOK__cField
        End Get
        Set
            Me.countryRegionOK__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country_region__c() As String
        Get
            Return Me.country_region__cField
        End Get
        Set
            Me.country_region__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country_region_length__c() As System.Nullable(Of Double)
        Get
            Return Me.country_region_length__cField
        End Get
        Set
            Me.country_region_length__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Country_region_length__cSpecified() As Boolean
        Get
            Return Me.country_region_length__cFieldSpecified
        End Get
        Set
            Me.country_region_length__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Holds a nested User. When an Account is serialized for sending, a CreatedBy that is not
    ''' Nothing is written together with all of its own members, which makes the output larger than
    ''' sending the identifier alone.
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

    ''' <summary>
    ''' A plain string identifier written as text. Nothing in this class checks its format or
    ''' compares it with CreatedBy, so any string passes through, and Nothing is written as nil.
    ''' </summary>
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
    ''' The number is written in its invariant text form. Example: a value of 7 serializes as
    ''' &lt;CreatedBy_User__c&gt;7&lt;/CreatedBy_User__c&gt;, but only when
    ''' CreatedBy_User__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy_User__c() As System.Nullable(Of Double)
        Get
            Return Me.createdBy_User__cField
        End Get
        Set
            Me.createdBy_User__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedBy_User__cSpecified() As Boolean
        Get
            Return Me.createdBy_User__cFieldSpecified
        End Get
        Set
            Me.createdBy_User__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With no DataType set, the serializer writes a full date and time. The Kind of the stored
    ''' Date decides whether a Z or an offset suffix is appended, so mixing local and UTC values
    ''' changes the text sent.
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
    ''' After a response containing CreatedDate has been read, this flag is True and stays True
    ''' until a caller clears it. Sending that same object back therefore writes the timestamp back
    ''' too.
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
    Public Property CreditIndicator__c() As String
        Get
            Return Me.creditIndicator__cField
        End Get
        Set
            Me.creditIndicator__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cross_Reference__c() As String
        Get
            Return Me.cross_Reference__cField
        End Get
        Set
            Me.cross_Reference__cField = value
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
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Booleans are written in lower case, as true or false. When reading, the XML conversion also
    ''' accepts 1 and 0 as true and false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EU_Member__c() As System.Nullable(Of Boolean)
        Get
            Return Me.eU_Member__cField
        End Get
        Set
            Me.eU_Member__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting EU_Member__c = False without this flag sends nothing. False reaches the XML only
    ''' when it is set explicitly together with the flag, never by default.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EU_Member__cSpecified() As Boolean
        Get
            Return Me.eU_Member__cFieldSpecified
        End Get
        Set
            Me.eU_Member__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email__c() As String
        Get
            Return Me.email__cField
        End Get
        Set
            Me.email__cField = value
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
    Public Property Errors__c() As String
        Get
            Return Me.errors__cField
        End Get
        Set
            Me.errors__cField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GeocodeLastUpdated__c() As System.Nullable(Of Date)
        Get
            Return Me.geocodeLastUpdated__cField
        End Get
        Set
            Me.geocodeLastUpdated__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GeocodeLastUpdated__cSpecified() As Boolean
        Get
            Return Me.geocodeLastUpdated__cFieldSpecified
        End Get
        Set
            Me.geocodeLastUpdated__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GeocodeNeedsUpdated__c() As String
        Get
            Return Me.geocodeNeedsUpdated__cField
        End Get
        Set
            Me.geocodeNeedsUpdated__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GeocodeTemp__c() As String
        Get
            Return Me.geocodeTemp__cField
        End Get
        Set
            Me.geocodeTemp__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Gesellschaften__r() As QueryResult
        Get
            Return Me.gesellschaften__rField
        End Get
        Set
            Me.gesellschaften__rField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Homepage__c() As String
        Get
            Return Me.homepage__cField
        End Get
        Set
            Me.homepage__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IE_number__c() As String
        Get
            Return Me.iE_number__cField
        End Get
        Set
            Me.iE_number__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Image_Rendara_2__c() As String
        Get
            Return Me.image_Rendara_2__cField
        End Get
        Set
            Me.image_Rendara_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Image_Rendara__c() As String
        Get
            Return Me.image_Rendara__cField
        End Get
        Set
            Me.image_Rendara__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Image_Belbetix_2__c() As String
        Get
            Return Me.image_Belbetix_2__cField
        End Get
        Set
            Me.image_Belbetix_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Image_Belbetix__c() As String
        Get
            Return Me.image_Belbetix__cField
        End Get
        Set
            Me.image_Belbetix__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Industry() As String
        Get
            Return Me.industryField
        End Get
        Set
            Me.industryField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCustomerPortal() As System.Nullable(Of Boolean)
        Get
            Return Me.isCustomerPortalField
        End Get
        Set
            Me.isCustomerPortalField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCustomerPortalSpecified() As Boolean
        Get
            Return Me.isCustomerPortalFieldSpecified
        End Get
        Set
            Me.isCustomerPortalFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' An unset value reads as Nothing. In Visual Basic, If IsDeleted Then treats Nothing as False,
    ''' so an absent element and an explicit False take the same branch unless HasValue is checked.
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
    Public Property IsPartner() As System.Nullable(Of Boolean)
        Get
            Return Me.isPartnerField
        End Get
        Set
            Me.isPartnerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPartnerSpecified() As Boolean
        Get
            Return Me.isPartnerFieldSpecified
        End Get
        Set
            Me.isPartnerFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JigsawCompanyId() As String
        Get
            Return Me.jigsawCompanyIdField
        End Get
        Set
            Me.jigsawCompanyIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LanguageCorrespondence__c() As String
        Get
            Return Me.languageCorrespondence__cField
        End Get
        Set
            Me.languageCorrespondence__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LanguageCountry__c() As String
        Get
            Return Me.languageCountry__cField
        End Get
        Set
            Me.languageCountry__cField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType "date" writes only year, month and day. Example: a stored value whose time is 14:30
    ''' is sent without any time part, and the value read back has midnight as its time.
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
    Public Property Leads__r() As QueryResult
        Get
            Return Me.leads__rField
        End Get
        Set
            Me.leads__rField = value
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
    ''' Typed as Account, so one Account can embed another. Deserialization builds a separate object
    ''' for each nested element, so two elements describing the same record still become two
    ''' distinct objects.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterRecord() As Account
        Get
            Return Me.masterRecordField
        End Get
        Set
            Me.masterRecordField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterRecordId() As String
        Get
            Return Me.masterRecordIdField
        End Get
        Set
            Me.masterRecordIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Meeting_Reports__r() As QueryResult
        Get
            Return Me.meeting_Reports__rField
        End Get
        Set
            Me.meeting_Reports__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Messeberichte__r() As QueryResult
        Get
            Return Me.messeberichte__rField
        End Get
        Set
            Me.messeberichte__rField = value
        End Set
    End Property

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
    Public Property Name2__c() As String
        Get
            Return Me.name2__cField
        End Get
        Set
            Me.name2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name3__c() As String
        Get
            Return Me.name3__cField
        End Get
        Set
            Me.name3__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NearbyDistance__c() As System.Nullable(Of Double)
        Get
            Return Me.nearbyDistance__cField
        End Get
        Set
            Me.nearbyDistance__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NearbyDistance__cSpecified() As Boolean
        Get
            Return Me.nearbyDistance__cFieldSpecified
        End Get
        Set
            Me.nearbyDistance__cFieldSpecified = value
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

    ''' <summary>
    ''' The XML text must fit the Integer range. A value above 2147483647 in a response makes
    ''' deserialization throw rather than clamp the number.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfEmployees() As System.Nullable(Of Integer)
        Get
            Return Me.numberOfEmployeesField
        End Get
        Set
            Me.numberOfEmployeesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NumberOfEmployeesSpecified() As Boolean
        Get
            Return Me.numberOfEmployeesFieldSpecified
        End Get
        Set
            Me.numberOfEmployeesFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A String, separate from the Integer NumberOfEmployees. Text such as 250 arrives here as the
    ''' string "250", and no conversion or syncing happens between the two properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NumberOfEmployees__c() As String
        Get
            Return Me.numberOfEmployees__cField
        End Get
        Set
            Me.numberOfEmployees__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Offline_Availability__c() As String
        Get
            Return Me.offline_Availability__cField
        End Get
        Set
            Me.offline_Availability__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Offline_Selection__c() As System.Nullable(Of Boolean)
        Get
            Return Me.offline_Selection__cField
        End Get
        Set
            Me.offline_Selection__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Offline_Selection__cSpecified() As Boolean
        Get
            Return Me.offline_Selection__cFieldSpecified
        End Get
        Set
            Me.offline_Selection__cFieldSpecified = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Opportunities__r() As QueryResult
        Get
            Return Me.opportunities__rField
        End Get
        Set
            Me.opportunities__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityPartnersTo() As QueryResult
        Get
            Return Me.opportunityPartnersToField
        End Get
        Set
            Me.opportunityPartnersToField = value
        End Set
    End Property

    ''' <summary>
    ''' Owner, a nested User, and OwnerId are independent. Assigning a new OwnerId leaves a
    ''' previously read Owner object in place, so an Account sent after such a change carries both
    ''' the new identifier and the old nested owner.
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
    ''' Nesting is written in full. Example: with A.Parent = B and B.Parent = Nothing, B is written
    ''' inside A's Parent element. With B.Parent = A as well, serializing A throws because of the
    ''' cycle.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Account
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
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
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnerFundAllocations() As QueryResult
        Get
            Return Me.partnerFundAllocationsField
        End Get
        Set
            Me.partnerFundAllocationsField = value
        End Set
    End Property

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
    Public Property PartnerFundRequests() As QueryResult
        Get
            Return Me.partnerFundRequestsField
        End Get
        Set
            Me.partnerFundRequestsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnersFrom() As QueryResult
        Get
            Return Me.partnersFromField
        End Get
        Set
            Me.partnersFromField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PartnersTo() As QueryResult
        Get
            Return Me.partnersToField
        End Get
        Set
            Me.partnersToField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Personas() As QueryResult
        Get
            Return Me.personasField
        End Get
        Set
            Me.personasField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone_Extension_Country_Code__c() As String
        Get
            Return Me.phone_Extension_Country_Code__cField
        End Get
        Set
            Me.phone_Extension_Country_Code__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PhotoUrl() As String
        Get
            Return Me.photoUrlField
        End Get
        Set
            Me.photoUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Post_Office_Box_Zip__c() As String
        Get
            Return Me.post_Office_Box_Zip__cField
        End Get
        Set
            Me.post_Office_Box_Zip__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Post_Office_Box__c() As String
        Get
            Return Me.post_Office_Box__cField
        End Get
        Set
            Me.post_Office_Box__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Posts() As QueryResult
        Get
            Return Me.postsField
        End Get
        Set
            Me.postsField = value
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
    Public Property ProvidedAssets() As QueryResult
        Get
            Return Me.providedAssetsField
        End Get
        Set
            Me.providedAssetsField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_AUFSD__c() As String
        Get
            Return Me.sAP_AUFSD__cField
        End Get
        Set
            Me.sAP_AUFSD__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Debitor_HH__c() As System.Nullable(Of Boolean)
        Get
            Return Me.sAP_Debitor_HH__cField
        End Get
        Set
            Me.sAP_Debitor_HH__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SAP_Debitor_HH__cSpecified() As Boolean
        Get
            Return Me.sAP_Debitor_HH__cFieldSpecified
        End Get
        Set
            Me.sAP_Debitor_HH__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Fax_extension__c() As String
        Get
            Return Me.sAP_Fax_extension__cField
        End Get
        Set
            Me.sAP_Fax_extension__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_HELP_AccountNumber__c() As String
        Get
            Return Me.sAP_HELP_AccountNumber__cField
        End Get
        Set
            Me.sAP_HELP_AccountNumber__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_House_num__c() As String
        Get
            Return Me.sAP_House_num__cField
        End Get
        Set
            Me.sAP_House_num__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Phone_Country_Code__c() As String
        Get
            Return Me.sAP_Phone_Country_Code__cField
        End Get
        Set
            Me.sAP_Phone_Country_Code__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Street_2__c() As String
        Get
            Return Me.sAP_Street_2__cField
        End Get
        Set
            Me.sAP_Street_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Street__c() As String
        Get
            Return Me.sAP_Street__cField
        End Get
        Set
            Me.sAP_Street__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Tel_extension__c() As String
        Get
            Return Me.sAP_Tel_extension__cField
        End Get
        Set
            Me.sAP_Tel_extension__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_accountgroup__c() As String
        Get
            Return Me.sAP_accountgroup__cField
        End Get
        Set
            Me.sAP_accountgroup__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_accountgroup_image__c() As String
        Get
            Return Me.sAP_accountgroup_image__cField
        End Get
        Set
            Me.sAP_accountgroup_image__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesReps__c() As String
        Get
            Return Me.salesReps__cField
        End Get
        Set
            Me.salesReps__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Manager__r() As QueryResult
        Get
            Return Me.sales_Manager__rField
        End Get
        Set
            Me.sales_Manager__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Accounts__r() As QueryResult
        Get
            Return Me.sales_Rep_Accounts__rField
        End Get
        Set
            Me.sales_Rep_Accounts__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SapAccountNumber__c() As String
        Get
            Return Me.sapAccountNumber__cField
        End Get
        Set
            Me.sapAccountNumber__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ServicedAssets() As QueryResult
        Get
            Return Me.servicedAssetsField
        End Get
        Set
            Me.servicedAssetsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Shares() As QueryResult
        Get
            Return Me.sharesField
        End Get
        Set
            Me.sharesField = value
        End Set
    End Property

    ''' <summary>
    ''' The shipping data has the same shape as the billing group: a compound address object plus
    ''' separate city, country, geocode accuracy, coordinate, postal code, state and street members.
    ''' None of them is derived from the others.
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
    ''' Negative values keep their sign in the text form. Example: -33.87 is written as
    ''' &lt;ShippingLatitude&gt;-33.87&lt;/ShippingLatitude&gt; once ShippingLatitudeSpecified is
    ''' True.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sic() As String
        Get
            Return Me.sicField
        End Get
        Set
            Me.sicField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SicDesc() As String
        Get
            Return Me.sicDescField
        End Get
        Set
            Me.sicDescField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street_2__c() As String
        Get
            Return Me.street_2__cField
        End Get
        Set
            Me.street_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Street__c() As String
        Get
            Return Me.street__cField
        End Get
        Set
            Me.street__cField = value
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

    ''' <summary>
    ''' Like CreatedDateSpecified, this flag stays True after a read. Code that sends a fetched
    ''' Account back should clear it unless the stored timestamp is meant to be written again.
    ''' </summary>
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

    ''' <summary>
    ''' One of exactly two properties with DataType "date"; LastActivityDate is the other. Every
    ''' other Date property in this class is written with its time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property TemplateVizArt__Help_Date__c() As System.Nullable(Of Date)
        Get
            Return Me.templateVizArt__Help_Date__cField
        End Get
        Set
            Me.templateVizArt__Help_Date__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Help_Date__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Help_Date__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Help_Date__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Top_Level_Short_ID__c() As String
        Get
            Return Me.top_Level_Short_ID__cField
        End Get
        Set
            Me.top_Level_Short_ID__cField = value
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
    ''' Type is a reserved word in Visual Basic, so the brackets let it serve as a property name.
    ''' With no ElementName given, the XML element is still named Type.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UID_Switzerland__c() As String
        Get
            Return Me.uID_Switzerland__cField
        End Get
        Set
            Me.uID_Switzerland__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UIN_numbers__r() As QueryResult
        Get
            Return Me.uIN_numbers__rField
        End Get
        Set
            Me.uIN_numbers__rField = value
        End Set
    End Property

    ''' <summary>
    ''' The property has the same name as its type. In a type position Visual Basic resolves the
    ''' name to the type, so this declaration compiles as written.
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
    ''' Each numeric V_ value has its own Specified flag. A batch update that fills several of them
    ''' must set every flag: for example, V_CompPP__c and V_CompSWP__c need both
    ''' V_CompPP__cSpecified and V_CompSWP__cSpecified set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_CompPP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_CompPP__cField
        End Get
        Set
            Me.v_CompPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_CompPP__cSpecified() As Boolean
        Get
            Return Me.v_CompPP__cFieldSpecified
        End Get
        Set
            Me.v_CompPP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_CompSWP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_CompSWP__cField
        End Get
        Set
            Me.v_CompSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_CompSWP__cSpecified() As Boolean
        Get
            Return Me.v_CompSWP__cFieldSpecified
        End Get
        Set
            Me.v_CompSWP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_D_U_N_S__c() As String
        Get
            Return Me.v_D_U_N_S__cField
        End Get
        Set
            Me.v_D_U_N_S__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Emp__c() As String
        Get
            Return Me.v_Emp__cField
        End Get
        Set
            Me.v_Emp__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Industry__c() As String
        Get
            Return Me.v_Industry__cField
        End Get
        Set
            Me.v_Industry__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_InstPP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_InstPP__cField
        End Get
        Set
            Me.v_InstPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_InstPP__cSpecified() As Boolean
        Get
            Return Me.v_InstPP__cFieldSpecified
        End Get
        Set
            Me.v_InstPP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_InstSWP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_InstSWP__cField
        End Get
        Set
            Me.v_InstSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_InstSWP__cSpecified() As Boolean
        Get
            Return Me.v_InstSWP__cFieldSpecified
        End Get
        Set
            Me.v_InstSWP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Opps_PP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_Opps_PP__cField
        End Get
        Set
            Me.v_Opps_PP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_Opps_PP__cSpecified() As Boolean
        Get
            Return Me.v_Opps_PP__cFieldSpecified
        End Get
        Set
            Me.v_Opps_PP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Opps_SWP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_Opps_SWP__cField
        End Get
        Set
            Me.v_Opps_SWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_Opps_SWP__cSpecified() As Boolean
        Get
            Return Me.v_Opps_SWP__cFieldSpecified
        End Get
        Set
            Me.v_Opps_SWP__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the numeric V_ values around it, this is a String with no Specified flag. It is
    ''' therefore always written, either as text or as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialCalcPP__c() As String
        Get
            Return Me.v_PotentialCalcPP__cField
        End Get
        Set
            Me.v_PotentialCalcPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialCalcSWP__c() As String
        Get
            Return Me.v_PotentialCalcSWP__cField
        End Get
        Set
            Me.v_PotentialCalcSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialPPOverall__c() As String
        Get
            Return Me.v_PotentialPPOverall__cField
        End Get
        Set
            Me.v_PotentialPPOverall__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialPP__c() As String
        Get
            Return Me.v_PotentialPP__cField
        End Get
        Set
            Me.v_PotentialPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialSWPOverall__c() As String
        Get
            Return Me.v_PotentialSWPOverall__cField
        End Get
        Set
            Me.v_PotentialSWPOverall__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_PotentialSWP__c() As String
        Get
            Return Me.v_PotentialSWP__cField
        End Get
        Set
            Me.v_PotentialSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ProdlCalcPP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_ProdlCalcPP__cField
        End Get
        Set
            Me.v_ProdlCalcPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_ProdlCalcPP__cSpecified() As Boolean
        Get
            Return Me.v_ProdlCalcPP__cFieldSpecified
        End Get
        Set
            Me.v_ProdlCalcPP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ProdlCalcSWP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_ProdlCalcSWP__cField
        End Get
        Set
            Me.v_ProdlCalcSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_ProdlCalcSWP__cSpecified() As Boolean
        Get
            Return Me.v_ProdlCalcSWP__cFieldSpecified
        End Get
        Set
            Me.v_ProdlCalcSWP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Product1_PP__c() As String
        Get
            Return Me.v_Product1_PP__cField
        End Get
        Set
            Me.v_Product1_PP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Product1_SWP__c() As String
        Get
            Return Me.v_Product1_SWP__cField
        End Get
        Set
            Me.v_Product1_SWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Product2_PP__c() As String
        Get
            Return Me.v_Product2_PP__cField
        End Get
        Set
            Me.v_Product2_PP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_Product2_SWP__c() As String
        Get
            Return Me.v_Product2_SWP__cField
        End Get
        Set
            Me.v_Product2_SWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ProductGroup_PP__c() As String
        Get
            Return Me.v_ProductGroup_PP__cField
        End Get
        Set
            Me.v_ProductGroup_PP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ProductGroup_SWP__c() As String
        Get
            Return Me.v_ProductGroup_SWP__cField
        End Get
        Set
            Me.v_ProductGroup_SWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_SUM_ACTIVITIES__c() As System.Nullable(Of Double)
        Get
            Return Me.v_SUM_ACTIVITIES__cField
        End Get
        Set
            Me.v_SUM_ACTIVITIES__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_SUM_ACTIVITIES__cSpecified() As Boolean
        Get
            Return Me.v_SUM_ACTIVITIES__cFieldSpecified
        End Get
        Set
            Me.v_SUM_ACTIVITIES__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_SUM_VISITS__c() As System.Nullable(Of Double)
        Get
            Return Me.v_SUM_VISITS__cField
        End Get
        Set
            Me.v_SUM_VISITS__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_SUM_VISITS__cSpecified() As Boolean
        Get
            Return Me.v_SUM_VISITS__cFieldSpecified
        End Get
        Set
            Me.v_SUM_VISITS__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Reading into an If condition treats Nothing as False, so an absent element and an explicit
    ''' False look the same unless V_ZERO_PP__cSpecified or HasValue is checked.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ZERO_PP__c() As System.Nullable(Of Boolean)
        Get
            Return Me.v_ZERO_PP__cField
        End Get
        Set
            Me.v_ZERO_PP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_ZERO_PP__cSpecified() As Boolean
        Get
            Return Me.v_ZERO_PP__cFieldSpecified
        End Get
        Set
            Me.v_ZERO_PP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_ZERO_SWP__c() As System.Nullable(Of Boolean)
        Get
            Return Me.v_ZERO_SWP__cField
        End Get
        Set
            Me.v_ZERO_SWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_ZERO_SWP__cSpecified() As Boolean
        Get
            Return Me.v_ZERO_SWP__cFieldSpecified
        End Get
        Set
            Me.v_ZERO_SWP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_openOppsPP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_openOppsPP__cField
        End Get
        Set
            Me.v_openOppsPP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_openOppsPP__cSpecified() As Boolean
        Get
            Return Me.v_openOppsPP__cFieldSpecified
        End Get
        Set
            Me.v_openOppsPP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property V_openOppsSWP__c() As System.Nullable(Of Double)
        Get
            Return Me.v_openOppsSWP__cField
        End Get
        Set
            Me.v_openOppsSWP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property V_openOppsSWP__cSpecified() As Boolean
        Get
            Return Me.v_openOppsSWP__cFieldSpecified
        End Get
        Set
            Me.v_openOppsSWP__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Vertriebspartner__c() As String
        Get
            Return Me.vertriebspartner__cField
        End Get
        Set
            Me.vertriebspartner__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Website() As String
        Get
            Return Me.websiteField
        End Get
        Set
            Me.websiteField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Belbetix_Gesellschaften_Infos__r() As QueryResult
        Get
            Return Me.belbetix_Gesellschaften_Infos__rField
        End Get
        Set
            Me.belbetix_Gesellschaften_Infos__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property World_Region__c() As String
        Get
            Return Me.world_Region__cField
        End Get
        Set
            Me.world_Region__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ZIPLength__c() As System.Nullable(Of Double)
        Get
            Return Me.zIPLength__cField
        End Get
        Set
            Me.zIPLength__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ZIPLength__cSpecified() As Boolean
        Get
            Return Me.zIPLength__cFieldSpecified
        End Get
        Set
            Me.zIPLength__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A String, so leading zeros in a value such as 00123 survive a round trip; a numeric property
    ''' would drop them. It is separate from the numeric ZIPLength__c, and neither is computed from
    ''' the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ZIP__c() As String
        Get
            Return Me.zIP__cField
        End Get
        Set
            Me.zIP__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The element name keeps the property's lower-case first letter, account_status_image__c. XML
    ''' names are case-sensitive, so capitalising the property would change the element it matches.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property account_status_image__c() As String
        Get
            Return Me.account_status_image__cField
        End Get
        Set
            Me.account_status_image__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property autoassignSolidWood__c() As System.Nullable(Of Boolean)
        Get
            Return Me.autoassignSolidWood__cField
        End Get
        Set
            Me.autoassignSolidWood__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property autoassignSolidWood__cSpecified() As Boolean
        Get
            Return Me.autoassignSolidWood__cFieldSpecified
        End Get
        Set
            Me.autoassignSolidWood__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property autoassign__c() As System.Nullable(Of Boolean)
        Get
            Return Me.autoassign__cField
        End Get
        Set
            Me.autoassign__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property autoassign__cSpecified() As Boolean
        Get
            Return Me.autoassign__cFieldSpecified
        End Get
        Set
            Me.autoassign__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property autoreassign__c() As System.Nullable(Of Boolean)
        Get
            Return Me.autoreassign__cField
        End Get
        Set
            Me.autoreassign__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property autoreassign__cSpecified() As Boolean
        Get
            Return Me.autoreassign__cFieldSpecified
        End Get
        Set
            Me.autoreassign__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when coordinates__Latitude__sSpecified is True. Example: 52.52 with the flag
    ''' set becomes &lt;coordinates__Latitude__s&gt;52.52&lt;/coordinates__Latitude__s&gt;, while
    ''' coordinates__c is written independently, as its own element or as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property coordinates__Latitude__s() As System.Nullable(Of Double)
        Get
            Return Me.coordinates__Latitude__sField
        End Get
        Set
            Me.coordinates__Latitude__sField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property coordinates__Latitude__sSpecified() As Boolean
        Get
            Return Me.coordinates__Latitude__sFieldSpecified
        End Get
        Set
            Me.coordinates__Latitude__sFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property coordinates__Longitude__s() As System.Nullable(Of Double)
        Get
            Return Me.coordinates__Longitude__sField
        End Get
        Set
            Me.coordinates__Longitude__sField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property coordinates__Longitude__sSpecified() As Boolean
        Get
            Return Me.coordinates__Longitude__sFieldSpecified
        End Get
        Set
            Me.coordinates__Longitude__sFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' location is a lower-case type name and is used as it stands. The property is reference-typed
    ''' and nillable, so it is written as nil when Nothing, even if the separate latitude and
    ''' longitude properties carry values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property coordinates__c() As location
        Get
            Return Me.coordinates__cField
        End Get
        Set
            Me.coordinates__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property correct_post_address__c() As String
        Get
            Return Me.correct_post_address__cField
        End Get
        Set
            Me.correct_post_address__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property credit_block__c() As System.Nullable(Of Boolean)
        Get
            Return Me.credit_block__cField
        End Get
        Set
            Me.credit_block__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property credit_block__cSpecified() As Boolean
        Get
            Return Me.credit_block__cFieldSpecified
        End Get
        Set
            Me.credit_block__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean in spite of sitting next to credit figures: setting it stores only true or false
    ''' and needs credit_limit__cSpecified to reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property credit_limit__c() As System.Nullable(Of Boolean)
        Get
            Return Me.credit_limit__cField
        End Get
        Set
            Me.credit_limit__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property credit_limit__cSpecified() As Boolean
        Get
            Return Me.credit_limit__cFieldSpecified
        End Get
        Set
            Me.credit_limit__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property custom_field_1__c() As String
        Get
            Return Me.custom_field_1__cField
        End Get
        Set
            Me.custom_field_1__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property custom_field_2__c() As String
        Get
            Return Me.custom_field_2__cField
        End Get
        Set
            Me.custom_field_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property custom_field_3__c() As String
        Get
            Return Me.custom_field_3__cField
        End Get
        Set
            Me.custom_field_3__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property custom_field_4__c() As String
        Get
            Return Me.custom_field_4__cField
        End Get
        Set
            Me.custom_field_4__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property extern_Accountnumber__c() As String
        Get
            Return Me.extern_Accountnumber__cField
        End Get
        Set
            Me.extern_Accountnumber__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_Group_Product__c() As System.Nullable(Of Boolean)
        Get
            Return Me.installed_Group_Product__cField
        End Get
        Set
            Me.installed_Group_Product__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property installed_Group_Product__cSpecified() As Boolean
        Get
            Return Me.installed_Group_Product__cFieldSpecified
        End Get
        Set
            Me.installed_Group_Product__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_product_histories__r() As QueryResult
        Get
            Return Me.installed_product_histories__rField
        End Get
        Set
            Me.installed_product_histories__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_products__r() As QueryResult
        Get
            Return Me.installed_products__rField
        End Get
        Set
            Me.installed_products__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property internRemarks__c() As String
        Get
            Return Me.internRemarks__cField
        End Get
        Set
            Me.internRemarks__cField = value
        End Set
    End Property

    ''' <summary>
    ''' A flag held apart from Parent, ParentId and ChildAccounts. Nothing here sets it from them,
    ''' so isparent__c can read True while ChildAccounts is Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property isparent__c() As System.Nullable(Of Boolean)
        Get
            Return Me.isparent__cField
        End Get
        Set
            Me.isparent__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property isparent__cSpecified() As Boolean
        Get
            Return Me.isparent__cFieldSpecified
        End Get
        Set
            Me.isparent__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' key_account__c and key_account_name__c are separate members. Nothing clears the name when
    ''' the flag is False, and nothing sets the flag when a name is stored.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property key_account__c() As System.Nullable(Of Boolean)
        Get
            Return Me.key_account__cField
        End Get
        Set
            Me.key_account__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property key_account__cSpecified() As Boolean
        Get
            Return Me.key_account__cFieldSpecified
        End Get
        Set
            Me.key_account__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property key_account_name__c() As String
        Get
            Return Me.key_account_name__cField
        End Get
        Set
            Me.key_account_name__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property local_letter_address__c() As String
        Get
            Return Me.local_letter_address__cField
        End Get
        Set
            Me.local_letter_address__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property mobilephone__c() As String
        Get
            Return Me.mobilephone__cField
        End Get
        Set
            Me.mobilephone__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property phone_extension__c() As String
        Get
            Return Me.phone_extension__cField
        End Get
        Set
            Me.phone_extension__cField = value
        End Set
    End Property

    ''' <summary>
    ''' A String, separate from the DuplicateRecordItems QueryResult. Filling one leaves the other
    ''' as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property possibleDuplicates__c() As String
        Get
            Return Me.possibleDuplicates__cField
        End Get
        Set
            Me.possibleDuplicates__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property reason_inactive__c() As String
        Get
            Return Me.reason_inactive__cField
        End Get
        Set
            Me.reason_inactive__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sort_term__c() As String
        Get
            Return Me.sort_term__cField
        End Get
        Set
            Me.sort_term__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from BillingState and ShippingState. Storing a value in any one of these leaves the
    ''' other two unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property state__c() As String
        Get
            Return Me.state__cField
        End Get
        Set
            Me.state__cField = value
        End Set
    End Property
End Class

' Carries one contact record as plain data for XML serialization. Each private field backs one
' public property whose getter and setter only read and write it, with no validation, defaults or
' links between members. XmlSerializer names each element after its property, in the namespace set
' on the class, and writes a Nothing value as an xsi:nil element. Every Nullable Boolean, Date or
' Double is paired with an XmlIgnore'd ...Specified flag. The value is written only while its flag
' is True, and reading XML sets the flag for each element found, so callers must set the value and
' the flag together. Related records appear both as id strings and as nested objects or
' QueryResult members, and these are kept independently.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime serializers copy every private field, including the ...Specified
''' flags, so a copied object keeps its record of which values are present. DebuggerStepThrough
''' makes the debugger skip over the accessor bodies. XmlType gives no TypeName, so the XML type
''' name is the class name itself. Renaming Contact changes the type name the serializer writes and
''' expects, and changing the namespace moves every element this class produces.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Contact
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for AcceptedEventRelations. Like every QueryResult field here, it starts as
    ''' Nothing and stays so until a caller or the deserializer assigns it, so any reader must check
    ''' for Nothing before using it.
    ''' </summary>
    Private acceptedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' Nested Account object, kept apart from accountIdField. Setting one never changes the other,
    ''' so a caller that fills both must make sure they point at the same record, or the message
    ''' carries two conflicting answers.
    ''' </summary>
    Private accountField As Account
    
    ''' <summary>
    ''' AccountContactRoles and the other QueryResult fields hold objects whose content is defined
    ''' elsewhere. This class only keeps the reference and never fills, counts or inspects them.
    ''' </summary>
    Private accountContactRolesField As QueryResult
    
    ''' <summary>
    ''' The account id is held as a plain string with no format or length check. Any text, including
    ''' an empty string, is stored and written exactly as given.
    ''' </summary>
    Private accountIdField As String
    
    ''' <summary>
    ''' Three-state value: Nothing, True or False. Whether it is written at all depends on
    ''' accountStatus__cFieldSpecified, not on this field.
    ''' </summary>
    Private accountStatus__cField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Defaults to False, so a new Contact leaves AccountStatus__c out of its XML even after the
    ''' value is set, until this flag is also set to True.
    ''' </summary>
    Private accountStatus__cFieldSpecified As Boolean
    
    Private activityHistoriesField As QueryResult
    
    Private assetsField As QueryResult
    
    Private assistantNameField As String
    
    Private assistantPhoneField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    ''' <summary>
    ''' Only the day part of this value reaches the XML, because its property is marked with the
    ''' date data type; any time of day held here is lost when the object is written.
    ''' </summary>
    Private birthdateField As System.Nullable(Of Date)
    
    Private birthdateFieldSpecified As Boolean
    
    Private campaignMembersField As QueryResult
    
    Private caseContactRolesField As QueryResult
    
    Private casesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private companyImage__cField As String
    
    Private contact_status_image__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private contractContactRolesField As QueryResult
    
    Private contractsSignedField As QueryResult
    
    ''' <summary>
    ''' createdByField and createdByIdField pair a nested User with its id string, as Owner/OwnerId
    ''' and LastModifiedBy/LastModifiedById also do. The class never synchronizes the two halves of
    ''' any of these pairs.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Holds a full date and time. Unlike birthdateField and lastActivityDateField, its property
    ''' sets no DataType, so the time of day survives serialization.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as free text. Nothing restricts it to a list of codes or to a fixed length.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private declinedEventRelationsField As QueryResult
    
    Private departmentField As String
    
    Private descriptionField As String
    
    Private doNotCallField As System.Nullable(Of Boolean)
    
    Private doNotCallFieldSpecified As Boolean
    
    Private duplicateRecordItemsField As QueryResult
    
    ''' <summary>
    ''' Plain string with no address format check. An invalid value is accepted, stored and
    ''' serialized unchanged.
    ''' </summary>
    Private emailField As String
    
    Private emailBouncedDateField As System.Nullable(Of Date)
    
    Private emailBouncedDateFieldSpecified As Boolean
    
    Private emailBouncedReasonField As String
    
    Private emailMessageRelationsField As QueryResult
    
    Private emailStatusesField As QueryResult
    
    ''' <summary>
    ''' Held as one string. No member of this class appends to it, clears it or reads it apart from
    ''' its own property.
    ''' </summary>
    Private errors__cField As String
    
    Private eventRelationsField As QueryResult
    
    Private eventWhoRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private faxField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private firstNameField As String
    
    Private function__cField As String
    
    Private hasOptedOutOfEmailField As System.Nullable(Of Boolean)
    
    Private hasOptedOutOfEmailFieldSpecified As Boolean
    
    Private hasOptedOutOfFaxField As System.Nullable(Of Boolean)
    
    Private hasOptedOutOfFaxFieldSpecified As Boolean
    
    Private historiesField As QueryResult
    
    Private homePhoneField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isEmailBouncedField As System.Nullable(Of Boolean)
    
    Private isEmailBouncedFieldSpecified As Boolean
    
    Private jigsawField As String
    
    Private jigsawContactIdField As String
    
    Private language__cField As String
    
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastCURequestDateField As System.Nullable(Of Date)
    
    Private lastCURequestDateFieldSpecified As Boolean
    
    Private lastCUUpdateDateField As System.Nullable(Of Date)
    
    Private lastCUUpdateDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastNameField As String
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private leadSourceField As String
    
    Private leads__rField As QueryResult
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Structured mailing address held beside the separate mailingCity, mailingStreet,
    ''' mailingPostalCode, mailingState and mailingCountry strings. The two forms are stored
    ''' independently, so either may be Nothing while the other is set.
    ''' </summary>
    Private mailingAddressField As address
    
    Private mailingCityField As String
    
    Private mailingCountryField As String
    
    ''' <summary>
    ''' Stored as a string with no tie to the coordinate fields, so it may be set while latitude and
    ''' longitude are unspecified, or the reverse.
    ''' </summary>
    Private mailingGeocodeAccuracyField As String
    
    ''' <summary>
    ''' The latitude is a Double, so zero is a legal stored value. Only
    ''' mailingLatitudeFieldSpecified tells an absent latitude apart from 0.0 when the object is
    ''' written.
    ''' </summary>
    Private mailingLatitudeField As System.Nullable(Of Double)
    
    Private mailingLatitudeFieldSpecified As Boolean
    
    Private mailingLongitudeField As System.Nullable(Of Double)
    
    Private mailingLongitudeFieldSpecified As Boolean
    
    Private mailingPostalCodeField As String
    
    Private mailingStateField As String
    
    Private mailingStreetField As String
    
    ''' <summary>
    ''' Typed Contact, so a Contact can nest another Contact. The serializer writes nested objects
    ''' in full, so any chain through this field or reportsToField must end rather than lead back to
    ''' an object already being written.
    ''' </summary>
    Private masterRecordField As Contact
    
    Private masterRecordIdField As String
    
    Private meeting_Reports__rField As QueryResult
    
    Private mobilePhoneField As String
    
    Private nameField As String
    
    Private noPhoneNumberCheck__cField As System.Nullable(Of Boolean)
    
    Private noPhoneNumberCheck__cFieldSpecified As Boolean
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    Private opportunitiesField As QueryResult
    
    Private opportunityContactRolesField As QueryResult
    
    Private otherAddressField As address
    
    Private otherCityField As String
    
    Private otherCountryField As String
    
    Private otherGeocodeAccuracyField As String
    
    Private otherLatitudeField As System.Nullable(Of Double)
    
    Private otherLatitudeFieldSpecified As Boolean
    
    Private otherLongitudeField As System.Nullable(Of Double)
    
    Private otherLongitudeFieldSpecified As Boolean
    
    Private otherPhoneField As String
    
    Private otherPostalCodeField As String
    
    Private otherStateField As String
    
    Private otherStreetField As String
    
    Private outgoingEmailRelationsField As QueryResult
    
    Private ownerField As User
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private personasField As QueryResult
    
    ''' <summary>
    ''' phoneField and the other phone strings (homePhoneField, mobilePhoneField, otherPhoneField,
    ''' assistantPhoneField and test_Tel__cField) are free text, so no digit, length or prefix rule
    ''' is applied to any of them.
    ''' </summary>
    Private phoneField As String
    
    Private phone_Country_Code__cField As String
    
    ''' <summary>
    ''' Kept as a string and never parsed as a URI, so a malformed value passes through untouched.
    ''' </summary>
    Private photoUrlField As String
    
    Private postsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private quotesField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' A second self-typed link beside masterRecordField. The two are unrelated to each other and
    ''' to their id strings reportsToIdField and masterRecordIdField.
    ''' </summary>
    Private reportsToField As Contact
    
    Private reportsToIdField As String
    
    Private salutationField As String
    
    Private sharesField As QueryResult
    
    Private skype__cField As String
    
    Private status__cField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private taskWhoRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private templateVizArt__Template_Parts__rField As QueryResult
    
    Private test_Tel__cField As String
    
    Private titleField As String
    
    Private topicAssignmentsField As QueryResult
    
    Private trade_show_Reports__rField As QueryResult
    
    Private undecidedEventRelationsField As QueryResult
    
    ''' <summary>
    ''' Holds a UserRecordAccess object whose contents are defined elsewhere. This class only stores
    ''' and returns the reference.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' The lower-case names from here on, such as country__c, become element names exactly as
    ''' spelled. Their case must be kept, and country__cField is a separate value from
    ''' mailingCountryField and otherCountryField.
    ''' </summary>
    Private country__cField As String
    
    ''' <summary>
    ''' Distinct from departmentField. Both are written, as department__c and Department, and
    ''' nothing copies one into the other.
    ''' </summary>
    Private department__cField As String
    
    Private extern_Id__cField As String
    
    Private further_Email__cField As String
    
    Private local_address__cField As String
    
    Private local_letter_address__cField As String
    
    Private phone_extension__cField As String
    
    Private private_Email__cField As String
    
    ''' <summary>
    ''' Follows the same rule as the other Nullable fields: while replication__cFieldSpecified is
    ''' False, the element is left out whatever this field holds.
    ''' </summary>
    Private replication__cField As System.Nullable(Of Boolean)
    
    Private replication__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' XmlElement without an ElementName names the element after the property, so this value is
    ''' read and written as AcceptedEventRelations. IsNullable True makes a Nothing value appear as
    ''' an empty element marked xsi:nil instead of being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AcceptedEventRelations() As QueryResult
        Get
            Return Me.acceptedEventRelationsField
        End Get
        Set
            ' The setter stores the value as given. Nothing checks for Nothing or raises a change
            ' notice, so a replaced value is gone with no trace.
            Me.acceptedEventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            ' Returns the stored Account or Nothing. No loading happens on read, so an Account
            ' that was never assigned stays Nothing however often it is read.
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountContactRoles() As QueryResult
        Get
            Return Me.accountContactRolesField
        End Get
        Set
            Me.accountContactRolesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' AccountId is written as an element even when it is Nothing, because IsNullable is True. A
    ''' receiver therefore sees xsi:nil rather than a missing element.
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
    ''' For a Nullable value, the serializer checks AccountStatus__cSpecified first. False leaves
    ''' the element out; True with Nothing writes xsi:nil; True with a value of True writes the
    ''' element with the text true.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountStatus__c() As System.Nullable(Of Boolean)
        Get
            Return Me.accountStatus__cField
        End Get
        Set
            Me.accountStatus__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it by the name pattern
    ''' of property name plus Specified, so renaming either side breaks the pairing, and the value
    ''' is then written every time.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AccountStatus__cSpecified() As Boolean
        Get
            Return Me.accountStatus__cFieldSpecified
        End Get
        Set
            ' Setting this flag does not touch AccountStatus__c. When reading XML, the serializer
            ' sets it to True for each element it finds, so after deserialization it records
            ' whether the element was present.
            Me.accountStatus__cFieldSpecified = value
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
    Public Property Assets() As QueryResult
        Get
            Return Me.assetsField
        End Get
        Set
            Me.assetsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssistantName() As String
        Get
            Return Me.assistantNameField
        End Get
        Set
            Me.assistantNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssistantPhone() As String
        Get
            Return Me.assistantPhoneField
        End Get
        Set
            Me.assistantPhoneField = value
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
    ''' DataType date writes only the calendar day in xs:date form. A value holding a time of 14:30
    ''' is written without it, so after a round trip the time reads back as midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Birthdate() As System.Nullable(Of Date)
        Get
            Return Me.birthdateField
        End Get
        Set
            Me.birthdateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If Birthdate is assigned but BirthdateSpecified is left False, no Birthdate element is
    ''' written, and the stored date never leaves this object through the serializer.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BirthdateSpecified() As Boolean
        Get
            Return Me.birthdateFieldSpecified
        End Get
        Set
            Me.birthdateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CampaignMembers() As QueryResult
        Get
            Return Me.campaignMembersField
        End Get
        Set
            Me.campaignMembersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseContactRoles() As QueryResult
        Get
            Return Me.caseContactRolesField
        End Get
        Set
            Me.caseContactRolesField = value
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
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CompanyImage__c() As String
        Get
            Return Me.companyImage__cField
        End Get
        Set
            Me.companyImage__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Contact_status_image__c() As String
        Get
            Return Me.contact_status_image__cField
        End Get
        Set
            Me.contact_status_image__cField = value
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
    Public Property ContractsSigned() As QueryResult
        Get
            Return Me.contractsSignedField
        End Get
        Set
            Me.contractsSignedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            ' Returns the nested User. When serialized, it is written as a full child element, not
            ' as an id, and it is handled independently of CreatedById.
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written whether or not CreatedBy is set. With both left Nothing, the message carries two
    ''' xsi:nil elements rather than none.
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
    ''' No DataType is given, so the serializer writes this as xs:dateTime, time of day included.
    ''' Compare Birthdate and LastActivityDate, which are trimmed to a day.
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
    ''' Deserializing a message that lacks CreatedDate leaves this False and CreatedDate Nothing, so
    ''' callers can test this flag to learn whether the element arrived.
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
    Public Property DeclinedEventRelations() As QueryResult
        Get
            Return Me.declinedEventRelationsField
        End Get
        Set
            Me.declinedEventRelationsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Department and department__c differ only by case and suffix. Mixing them up when mapping
    ''' data sends the value under the wrong element, and the other one goes out as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Department() As String
        Get
            Return Me.departmentField
        End Get
        Set
            Me.departmentField = value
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
    ''' Setting DoNotCall to False with DoNotCallSpecified True writes the element with the text
    ''' false. With the flag False nothing is written, which a receiver cannot tell apart from an
    ''' unknown value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DoNotCall() As System.Nullable(Of Boolean)
        Get
            Return Me.doNotCallField
        End Get
        Set
            Me.doNotCallField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DoNotCallSpecified() As Boolean
        Get
            Return Me.doNotCallFieldSpecified
        End Get
        Set
            Me.doNotCallFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            ' Returns the string exactly as stored. An empty string is written as an empty Email
            ' element, while Nothing is written as xsi:nil, so the two stay distinguishable in the
            ' XML.
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' EmailBouncedDate, IsEmailBounced and EmailBouncedReason are kept separately. Nothing here
    ''' ties a bounce date to the bounce flag or to the reason text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailBouncedDate() As System.Nullable(Of Date)
        Get
            Return Me.emailBouncedDateField
        End Get
        Set
            Me.emailBouncedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EmailBouncedDateSpecified() As Boolean
        Get
            Return Me.emailBouncedDateFieldSpecified
        End Get
        Set
            Me.emailBouncedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailBouncedReason() As String
        Get
            Return Me.emailBouncedReasonField
        End Get
        Set
            Me.emailBouncedReasonField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailMessageRelations() As QueryResult
        Get
            Return Me.emailMessageRelationsField
        End Get
        Set
            Me.emailMessageRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailStatuses() As QueryResult
        Get
            Return Me.emailStatusesField
        End Get
        Set
            Me.emailStatusesField = value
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
    Public Property EventWhoRelations() As QueryResult
        Get
            Return Me.eventWhoRelationsField
        End Get
        Set
            Me.eventWhoRelationsField = value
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
    Public Property FirstName() As String
        Get
            Return Me.firstNameField
        End Get
        Set
            Me.firstNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Function__c() As String
        Get
            Return Me.function__cField
        End Get
        Set
            Me.function__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' HasOptedOutOfEmail, HasOptedOutOfFax and DoNotCall are three unrelated Nullable Booleans,
    ''' each with its own flag. Setting one never affects another's value or flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasOptedOutOfEmail() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOptedOutOfEmailField
        End Get
        Set
            Me.hasOptedOutOfEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasOptedOutOfEmailSpecified() As Boolean
        Get
            Return Me.hasOptedOutOfEmailFieldSpecified
        End Get
        Set
            Me.hasOptedOutOfEmailFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasOptedOutOfFax() As System.Nullable(Of Boolean)
        Get
            Return Me.hasOptedOutOfFaxField
        End Get
        Set
            Me.hasOptedOutOfFaxField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasOptedOutOfFaxSpecified() As Boolean
        Get
            Return Me.hasOptedOutOfFaxFieldSpecified
        End Get
        Set
            Me.hasOptedOutOfFaxFieldSpecified = value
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
    Public Property HomePhone() As String
        Get
            Return Me.homePhoneField
        End Get
        Set
            Me.homePhoneField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and returned unchanged. No member of this class reacts to a True value; it only
    ''' affects what is serialized.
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
    ''' If IsEmailBounced is True but IsEmailBouncedSpecified is False, the value is left out of the
    ''' XML without any error, so a receiver sees no bounce at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsEmailBounced() As System.Nullable(Of Boolean)
        Get
            Return Me.isEmailBouncedField
        End Get
        Set
            Me.isEmailBouncedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEmailBouncedSpecified() As Boolean
        Get
            Return Me.isEmailBouncedFieldSpecified
        End Get
        Set
            Me.isEmailBouncedFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Jigsaw() As String
        Get
            Return Me.jigsawField
        End Get
        Set
            Me.jigsawField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JigsawContactId() As String
        Get
            Return Me.jigsawContactIdField
        End Get
        Set
            Me.jigsawContactIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language__c() As String
        Get
            Return Me.language__cField
        End Get
        Set
            Me.language__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Trimmed to a day like Birthdate, so comparing it with LastModifiedDate, which keeps its
    ''' time, mixes day precision with date-time precision.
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
    ''' LastCURequestDate and LastCUUpdateDate each carry their own flag. A message may hold one,
    ''' both or neither, and after reading, the flags show which.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastCURequestDate() As System.Nullable(Of Date)
        Get
            Return Me.lastCURequestDateField
        End Get
        Set
            Me.lastCURequestDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastCURequestDateSpecified() As Boolean
        Get
            Return Me.lastCURequestDateFieldSpecified
        End Get
        Set
            Me.lastCURequestDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastCUUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me.lastCUUpdateDateField
        End Get
        Set
            Me.lastCUUpdateDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastCUUpdateDateSpecified() As Boolean
        Get
            Return Me.lastCUUpdateDateFieldSpecified
        End Get
        Set
            Me.lastCUUpdateDateFieldSpecified = value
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
    ''' LastModifiedDate, SystemModstamp, LastViewedDate and LastReferencedDate all keep the full
    ''' date and time, because none of them sets a DataType.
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
    ''' This class does not require LastName. A Contact whose LastName is Nothing serializes without
    ''' error and writes xsi:nil for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastName() As String
        Get
            Return Me.lastNameField
        End Get
        Set
            Me.lastNameField = value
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
    Public Property LeadSource() As String
        Get
            Return Me.leadSourceField
        End Get
        Set
            Me.leadSourceField = value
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
    ''' The property neither splits MailingAddress into MailingCity, MailingStreet and the other
    ''' strings nor builds it from them. A caller that fills only MailingAddress sends those string
    ''' elements as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingAddress() As address
        Get
            Return Me.mailingAddressField
        End Get
        Set
            Me.mailingAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingCity() As String
        Get
            Return Me.mailingCityField
        End Get
        Set
            Me.mailingCityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingCountry() As String
        Get
            Return Me.mailingCountryField
        End Get
        Set
            Me.mailingCountryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingGeocodeAccuracy() As String
        Get
            Return Me.mailingGeocodeAccuracyField
        End Get
        Set
            Me.mailingGeocodeAccuracyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting MailingLatitude to 0 with MailingLatitudeSpecified False writes no element; with the
    ''' flag True it writes the element with 0. The flag, not the number, marks a missing
    ''' coordinate.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingLatitude() As System.Nullable(Of Double)
        Get
            Return Me.mailingLatitudeField
        End Get
        Set
            Me.mailingLatitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MailingLatitudeSpecified() As Boolean
        Get
            Return Me.mailingLatitudeFieldSpecified
        End Get
        Set
            Me.mailingLatitudeFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' This property has its own flag, separate from MailingLatitudeSpecified. Setting only one of
    ''' the two flags writes half a coordinate pair.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingLongitude() As System.Nullable(Of Double)
        Get
            Return Me.mailingLongitudeField
        End Get
        Set
            Me.mailingLongitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MailingLongitudeSpecified() As Boolean
        Get
            Return Me.mailingLongitudeFieldSpecified
        End Get
        Set
            Me.mailingLongitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingPostalCode() As String
        Get
            Return Me.mailingPostalCodeField
        End Get
        Set
            Me.mailingPostalCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingState() As String
        Get
            Return Me.mailingStateField
        End Get
        Set
            Me.mailingStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MailingStreet() As String
        Get
            Return Me.mailingStreetField
        End Get
        Set
            Me.mailingStreetField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns a nested Contact with its own full set of these properties. That object's Specified
    ''' flags decide which of its values are written inside this element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterRecord() As Contact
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
    Public Property MobilePhone() As String
        Get
            Return Me.mobilePhoneField
        End Get
        Set
            Me.mobilePhoneField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored separately from FirstName, LastName and Salutation and never built from them. Setting
    ''' FirstName and LastName leaves Name as Nothing, which is written as xsi:nil.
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
    
    ''' <summary>
    ''' Its value has no effect on any phone property in this class. It is only stored and
    ''' serialized under the usual Specified rule.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NoPhoneNumberCheck__c() As System.Nullable(Of Boolean)
        Get
            Return Me.noPhoneNumberCheck__cField
        End Get
        Set
            Me.noPhoneNumberCheck__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NoPhoneNumberCheck__cSpecified() As Boolean
        Get
            Return Me.noPhoneNumberCheck__cFieldSpecified
        End Get
        Set
            Me.noPhoneNumberCheck__cFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpportunityContactRoles() As QueryResult
        Get
            Return Me.opportunityContactRolesField
        End Get
        Set
            Me.opportunityContactRolesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' OtherAddress is the second address object. OtherCity, OtherStreet, OtherState,
    ''' OtherPostalCode and OtherCountry are again independent strings that this property neither
    ''' reads nor sets.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherAddress() As address
        Get
            Return Me.otherAddressField
        End Get
        Set
            Me.otherAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherCity() As String
        Get
            Return Me.otherCityField
        End Get
        Set
            Me.otherCityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherCountry() As String
        Get
            Return Me.otherCountryField
        End Get
        Set
            Me.otherCountryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherGeocodeAccuracy() As String
        Get
            Return Me.otherGeocodeAccuracyField
        End Get
        Set
            Me.otherGeocodeAccuracyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' OtherLatitude and OtherLongitude follow the same flag rule as the mailing coordinates,
    ''' through OtherLatitudeSpecified and OtherLongitudeSpecified, each set on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherLatitude() As System.Nullable(Of Double)
        Get
            Return Me.otherLatitudeField
        End Get
        Set
            Me.otherLatitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OtherLatitudeSpecified() As Boolean
        Get
            Return Me.otherLatitudeFieldSpecified
        End Get
        Set
            Me.otherLatitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherLongitude() As System.Nullable(Of Double)
        Get
            Return Me.otherLongitudeField
        End Get
        Set
            Me.otherLongitudeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OtherLongitudeSpecified() As Boolean
        Get
            Return Me.otherLongitudeFieldSpecified
        End Get
        Set
            Me.otherLongitudeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherPhone() As String
        Get
            Return Me.otherPhoneField
        End Get
        Set
            Me.otherPhoneField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherPostalCode() As String
        Get
            Return Me.otherPostalCodeField
        End Get
        Set
            Me.otherPostalCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherState() As String
        Get
            Return Me.otherStateField
        End Get
        Set
            Me.otherStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OtherStreet() As String
        Get
            Return Me.otherStreetField
        End Get
        Set
            Me.otherStreetField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OutgoingEmailRelations() As QueryResult
        Get
            Return Me.outgoingEmailRelationsField
        End Get
        Set
            Me.outgoingEmailRelationsField = value
        End Set
    End Property
    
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
    ''' A plain string. This class does not check that it matches Owner, so setting both to
    ''' different records puts conflicting data in one message.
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
    
    ''' <summary>
    ''' Kept apart from Phone and phone_extension__c. No part of this class joins them into one
    ''' number or checks that they agree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Phone_Country_Code__c() As String
        Get
            Return Me.phone_Country_Code__cField
        End Get
        Set
            Me.phone_Country_Code__cField = value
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
    ''' May hold another Contact or Nothing. Assigning a Contact to its own ReportsTo, directly or
    ''' through a chain, creates a loop that the serializer stops on with an error instead of
    ''' finishing the write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportsTo() As Contact
        Get
            Return Me.reportsToField
        End Get
        Set
            Me.reportsToField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReportsToId() As String
        Get
            Return Me.reportsToIdField
        End Get
        Set
            Me.reportsToIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Salutation() As String
        Get
            Return Me.salutationField
        End Get
        Set
            Me.salutationField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Skype__c() As String
        Get
            Return Me.skype__cField
        End Get
        Set
            Me.skype__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Status__c and AccountStatus__c are different members. The first is a string that is always
    ''' written, as xsi:nil if Nothing; the second is a Nullable Boolean gated by its own flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status__c() As String
        Get
            Return Me.status__cField
        End Get
        Set
            Me.status__cField = value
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
    ''' Defaults to False on a new object, so a SystemModstamp value copied in from another Contact
    ''' is dropped from output unless this flag is copied too.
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
    Public Property TaskWhoRelations() As QueryResult
        Get
            Return Me.taskWhoRelationsField
        End Get
        Set
            Me.taskWhoRelationsField = value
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
    ''' The property name, underscores included, is used verbatim as the element name, so incoming
    ''' XML must spell it the same way to be bound here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Parts__r() As QueryResult
        Get
            Return Me.templateVizArt__Template_Parts__rField
        End Get
        Set
            Me.templateVizArt__Template_Parts__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Test_Tel__c() As String
        Get
            Return Me.test_Tel__cField
        End Get
        Set
            Me.test_Tel__cField = value
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Trade_show_Reports__r() As QueryResult
        Get
            Return Me.trade_show_Reports__rField
        End Get
        Set
            Me.trade_show_Reports__rField = value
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
    ''' A lower-case property name, so the element is country__c exactly. Changing its case would
    ''' leave incoming country__c elements unbound to this property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property department__c() As String
        Get
            Return Me.department__cField
        End Get
        Set
            Me.department__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Held as a string with no uniqueness or format check, so duplicate values across Contact
    ''' objects go undetected here.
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
    ''' further_Email__c and private_Email__c are separate from Email. Nothing here copies,
    ''' validates or compares the three addresses.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property further_Email__c() As String
        Get
            Return Me.further_Email__cField
        End Get
        Set
            Me.further_Email__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' local_address__c and local_letter_address__c are plain strings beside the structured
    ''' MailingAddress and OtherAddress, with no link among any of them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property local_address__c() As String
        Get
            Return Me.local_address__cField
        End Get
        Set
            Me.local_address__cField = value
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
    Public Property phone_extension__c() As String
        Get
            Return Me.phone_extension__cField
        End Get
        Set
            Me.phone_extension__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property private_Email__c() As String
        Get
            Return Me.private_Email__cField
        End Get
        Set
            Me.private_Email__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last Nullable Boolean in the class. Its value counts in output only while
    ''' replication__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property replication__c() As System.Nullable(Of Boolean)
        Get
            Return Me.replication__cField
        End Get
        Set
            Me.replication__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property replication__cSpecified() As Boolean
        Get
            Return Me.replication__cFieldSpecified
        End Get
        Set
            ' Clearing this flag to False after deserialization is enough to leave replication__c
            ' out when the object is written again, even though the value stays stored.
            Me.replication__cFieldSpecified = value
        End Set
    End Property
End Class

' Defines three data classes that XmlSerializer converts to and from XML elements in one
' namespace. Each class inherits sObject and backs every public property with a private field. The
' accessors only read or write that field: callers build an object by setting properties, and
' XmlSerializer writes an element named after each property or fills the properties from incoming
' XML. Each Nullable value property has a matching XmlIgnore'd Boolean ending in Specified, which
' XmlSerializer checks before writing the value and sets when it reads it. Every serialized
' property is marked IsNullable, so a Nothing value can travel as an explicit nil element. The
' classes point to one another, and to User, Account, QueryResult and similar types, by holding
' instances of them.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlTypeAttribute ties this type to a fixed XML namespace. Each property's element name is taken
''' as written, so renaming a property or changing that namespace changes the XML the class reads
''' and writes. SerializableAttribute also allows runtime serialization of the whole object graph,
''' including any referenced User and QueryResult objects. DebuggerStepThrough makes the debugger
''' step over these one-line accessors. DesignerCategory("code") makes the IDE open the class as
''' code rather than in a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ActionLinkGroupTemplate
    Inherits sObject
    
    ''' <summary>
    ''' Stays Nothing unless a caller assigns it or the incoming XML contains the element; nothing
    ''' in this class creates or fills it.
    ''' </summary>
    Private actionLinkTemplatesField As QueryResult
    
    Private categoryField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that an absent value can be Nothing. Whether the element is written is decided
    ''' by createdDateFieldSpecified, not by HasValue.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Booleans start as False, so a new object writes no CreatedDate element until this flag is
    ''' set to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    Private executionsAllowedField As String
    
    ''' <summary>
    ''' Unbounded Integer: zero, negative or very large hour counts are stored and serialized
    ''' exactly as given.
    ''' </summary>
    Private hoursUntilExpirationField As System.Nullable(Of Integer)
    
    Private hoursUntilExpirationFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isPublishedField As System.Nullable(Of Boolean)
    
    Private isPublishedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    Private namespacePrefixField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable:=true makes XmlSerializer write a Nothing value as an empty element carrying
    ''' xsi:nil="true" instead of leaving the element out. Consumers therefore see an explicit nil
    ''' for an unset collection.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActionLinkTemplates() As QueryResult
        Get
            Return Me.actionLinkTemplatesField
        End Get
        Set
            Me.actionLinkTemplatesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored without checks. An empty string is written as an empty element, while Nothing becomes
    ''' a nil element, so the two reach the other side differently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a User object separately from CreatedById. The setters only assign, so if one is
    ''' changed and both are sent, the caller must keep the other consistent.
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
    ''' Plain text identifier. Nothing here checks that it matches the User held in CreatedBy.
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
    ''' No DataType is given, so the full date and time are serialized. This differs from the
    ''' DataType "date" properties in Account_Subsidiary__c, which keep only the day.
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
    ''' XmlIgnore keeps this flag out of the XML, but XmlSerializer finds it by the name CreatedDate
    ''' plus Specified. If it is False, CreatedDate is skipped on write even when it holds a value.
    ''' If it is True while the value is Nothing, a nil element is written. Reading XML that
    ''' contains the element sets it to True.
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
    ''' Free text that passes through unchanged; no format or length is enforced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a String rather than a number or enumeration, so any text value is accepted and
    ''' written back as read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExecutionsAllowed() As String
        Get
            Return Me.executionsAllowedField
        End Get
        Set
            Me.executionsAllowedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this to 24 while HoursUntilExpirationSpecified stays False produces no element.
    ''' Setting both produces an element whose text is 24. Both assignments are needed before
    ''' serializing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HoursUntilExpiration() As System.Nullable(Of Integer)
        Get
            Return Me.hoursUntilExpirationField
        End Get
        Set
            Me.hoursUntilExpirationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer links this flag to HoursUntilExpiration only through the name, so the two
    ''' properties must be renamed together or the flag stops taking effect.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HoursUntilExpirationSpecified() As Boolean
        Get
            Return Me.hoursUntilExpirationFieldSpecified
        End Get
        Set
            Me.hoursUntilExpirationFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three observable states: with the flag False the element is omitted; with it True and the
    ''' value Nothing a nil element appears; otherwise the text is "true" or "false".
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
    ''' After deserialization this is False when the XML lacked the IsDeleted element, which tells
    ''' an absent value apart from an explicit false.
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
    ''' Follows the same three-state handling as IsDeleted. If the XML lacks the element, this stays
    ''' Nothing and IsPublishedSpecified stays False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPublished() As System.Nullable(Of Boolean)
        Get
            Return Me.isPublishedField
        End Get
        Set
            Me.isPublishedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside IsPublished for a change to reach the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPublishedSpecified() As Boolean
        Get
            Return Me.isPublishedFieldSpecified
        End Get
        Set
            Me.isPublishedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any string is accepted; no check against a list of languages is made here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Object counterpart to LastModifiedById. Each is serialized on its own, so sending one
    ''' without the other is possible.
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
    
    ''' <summary>
    ''' Text identifier only; its relation to LastModifiedBy rests on the caller.
    ''' </summary>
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
    ''' Full date-time value; its element is written only when LastModifiedDateSpecified is True.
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
    
    ''' <summary>
    ''' Set by XmlSerializer when the incoming XML carries LastModifiedDate, and read by it when
    ''' writing.
    ''' </summary>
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
    ''' Plain text label; Nothing and empty string serialize differently, as for Category.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Travels only as element text. It has no effect on the XML namespace of this type, which
    ''' comes from XmlTypeAttribute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-time kept separately from LastModifiedDate; the class does not relate or compare the
    ''' two.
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
    
    ''' <summary>
    ''' Last Specified flag of this class; like the others it starts False and must be set before
    ''' SystemModstamp is written.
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
End Class

''' <summary>
''' Smaller record that links one Account_Subsidiary__c, through Item and ItemId, and one
''' TagDefinition, through TagDefinition and TagDefinitionId. Each link is two independent fields
''' that the class does not reconcile. Serialization follows the same Specified and IsNullable rules
''' as the class above.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Account_Subsidiary__Tag
    Inherits sObject
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a full Account_Subsidiary__c. When set, its entire element tree is nested inside this
    ''' record's XML.
    ''' </summary>
    Private itemField As Account_Subsidiary__c
    
    ''' <summary>
    ''' Text identifier held apart from itemField; changing one leaves the other as it was.
    ''' </summary>
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object form of the tag definition; independent of tagDefinitionIdField.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' Full date-time; written only when CreatedDateSpecified is True.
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
    ''' Defaults to False, so a newly built tag omits CreatedDate unless this is set.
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
    ''' Nullable flag whose element appears only when IsDeletedSpecified is True.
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
    ''' Tells an absent IsDeleted element apart from an explicit false after reading XML.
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
    ''' Serializing a populated Item writes every one of its properties as nested elements, which
    ''' can make this record's XML much larger than its own few fields suggest.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Account_Subsidiary__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as given; an empty string and Nothing produce different XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no length or content check.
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
    ''' Date-time; its element depends on SystemModstampSpecified.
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
    
    ''' <summary>
    ''' Must be True for SystemModstamp to appear in the written XML.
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
    
    ''' <summary>
    ''' The property carries the same name as its type. Its element is named TagDefinition and, when
    ''' the value is not Nothing, holds that object's fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Identifier text that travels independently of the TagDefinition object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a String, so any value is accepted and round-trips unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

''' <summary>
''' The largest record type. Besides scalar values it carries many QueryResult properties, plus
''' several pairs of a String and an object property with a shared stem, such as Account__c with
''' Account__r and Subsidiary__c with Subsidiary__r. Every property maps to its own field, so
''' filling related collections or nested objects is left entirely to the caller or the incoming
''' XML.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Account_Subsidiary__c
    Inherits sObject
    
    ''' <summary>
    ''' Text value with no link to account__rField or account__cField enforced here.
    ''' </summary>
    Private accountID__cField As String
    
    Private accountName__cField As String
    
    ''' <summary>
    ''' Text half of a pair with account__rField; the setters keep them apart.
    ''' </summary>
    Private account__cField As String
    
    ''' <summary>
    ''' Holds an Account object next to account__cField; the two are not reconciled.
    ''' </summary>
    Private account__rField As Account
    
    Private account_number__cField As String
    
    ''' <summary>
    ''' First of many QueryResult fields; each starts as Nothing and is written as a nil element
    ''' while unset.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text; no allowed values are checked.
    ''' </summary>
    Private creditIndicator__cField As String
    
    ''' <summary>
    ''' Any string is stored; the class performs no currency code validation.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' QueryResult that stays Nothing unless supplied.
    ''' </summary>
    Private duplicateRecordItemsField As QueryResult
    
    ''' <summary>
    ''' Address text accepted as is, with no format check.
    ''' </summary>
    Private email_for_part_service__cField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Its property is marked DataType "date", so only the calendar day of this value survives
    ''' serialization.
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
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Free text name, independent of accountName__cField.
    ''' </summary>
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' Three-state Boolean, paired with reference_customer__cFieldSpecified below.
    ''' </summary>
    Private reference_customer__cField As System.Nullable(Of Boolean)
    
    Private reference_customer__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable Boolean whose element depends on its Specified partner.
    ''' </summary>
    Private sAP_Debitor_HH__cField As System.Nullable(Of Boolean)
    
    Private sAP_Debitor_HH__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Text half of the pair with subsidiary__rField.
    ''' </summary>
    Private subsidiary__cField As String
    
    ''' <summary>
    ''' Holds a Subsidiary__c object; nothing here keeps it in line with subsidiary__cField.
    ''' </summary>
    Private subsidiary__rField As Subsidiary__c
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Nested object held as is; written as a nil element while Nothing.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' Nullable Boolean; written only when vIP__cFieldSpecified is True.
    ''' </summary>
    Private vIP__cField As System.Nullable(Of Boolean)
    
    Private vIP__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' Backs a property whose name starts in lowercase, so its element name starts in lowercase
    ''' too.
    ''' </summary>
    Private additional_accounting_info__cField As String
    
    ''' <summary>
    ''' Day-only value, because its property uses DataType "date".
    ''' </summary>
    Private additional_accounting_info_resub_date__cField As System.Nullable(Of Date)
    
    Private additional_accounting_info_resub_date__cFieldSpecified As Boolean
    
    Private additional_service_info__cField As String
    
    Private additional_service_info_resub_date__cField As System.Nullable(Of Date)
    
    Private additional_service_info_resub_date__cFieldSpecified As Boolean
    
    Private extern_Id__cField As String
    
    Private reference_customer_adviser__cField As String
    
    ''' <summary>
    ''' User object paired with reference_customer_adviser__cField; the two are set separately.
    ''' </summary>
    Private reference_customer_adviser__rField As User
    
    Private reference_customer_info__cField As String
    
    Private shipmentMode__cField As String
    
    Private shipping_address__cField As String
    
    ''' <summary>
    ''' A second Account reference, independent of account__rField, so one record can point to two
    ''' different Account objects.
    ''' </summary>
    Private shipping_address__rField As Account
    
    Private sparepartBillEmail__cField As String
    
    ''' <summary>
    ''' Nullable Boolean that is written only when sparepartFilePerMail__cFieldSpecified is True.
    ''' </summary>
    Private sparepartFilePerMail__cField As System.Nullable(Of Boolean)
    
    Private sparepartFilePerMail__cFieldSpecified As Boolean
    
    Private sparepartInfoPerEmail__cField As System.Nullable(Of Boolean)
    
    Private sparepartInfoPerEmail__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element name is AccountID__c exactly. XML names are case-sensitive, and an element whose
    ''' name differs is skipped during reading, so this property would stay Nothing with no error.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountID__c() As String
        Get
            Return Me.accountID__cField
        End Get
        Set
            Me.accountID__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text only; no tie to Account__r is maintained.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountName__c() As String
        Get
            Return Me.accountName__cField
        End Get
        Set
            Me.accountName__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Identifier text; assigning it leaves Account__r untouched.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__c() As String
        Get
            Return Me.account__cField
        End Get
        Set
            Me.account__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Writes a nested Account element tree when set; writes a nil element when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__r() As Account
        Get
            Return Me.account__rField
        End Get
        Set
            Me.account__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account_number__c() As String
        Get
            Return Me.account_number__cField
        End Get
        Set
            Me.account_number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds whatever QueryResult is read or assigned; this class does not query or page it.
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
    ''' Related collection kept as a QueryResult; nil while unset.
    ''' </summary>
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
    ''' Independent QueryResult; setting it has no effect on CombinedAttachments or
    ''' NotesAndAttachments.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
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
    ''' QueryResult left untouched by this class; filled only from XML or by the caller.
    ''' </summary>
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
    ''' User object held apart from CreatedById.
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
    ''' Full date-time, with no DataType restriction.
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
    ''' Starts False; set it to True together with CreatedDate when the value must be sent.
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
    ''' Any text is accepted; no list of indicator values is checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreditIndicator__c() As String
        Get
            Return Me.creditIndicator__cField
        End Get
        Set
            Me.creditIndicator__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and written as given; an unknown or malformed code passes through.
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
    
    ''' <summary>
    ''' QueryResult kept as assigned.
    ''' </summary>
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
    ''' Email text without validation; an empty string is written as an empty element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email_for_part_service__c() As String
        Get
            Return Me.email_for_part_service__cField
        End Get
        Set
            Me.email_for_part_service__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' QueryResult that stays Nothing until supplied.
    ''' </summary>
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
    
    ''' <summary>
    ''' Related events held as one QueryResult, independent of EventRelations.
    ''' </summary>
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
    
    ''' <summary>
    ''' QueryResult, nil in the XML while unset.
    ''' </summary>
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
    ''' Three-state flag; its element depends on IsDeletedSpecified.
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
    ''' DataType "date" makes XmlSerializer write only the year, month and day. A value with an
    ''' afternoon time is written without it and reads back at midnight of the same day.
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
    
    ''' <summary>
    ''' Must be True for LastActivityDate to be written; reading sets it when the element is
    ''' present.
    ''' </summary>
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
    ''' User object, independent of LastModifiedById.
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
    ''' Unlike LastActivityDate, this keeps its time of day, because no DataType is set.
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
    
    ''' <summary>
    ''' Starts False; set it to send LastModifiedDate.
    ''' </summary>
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
    ''' Full date-time value, written only under LastReferencedDateSpecified.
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
    ''' Full date-time value, written only under LastViewedDateSpecified.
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
    
    ''' <summary>
    ''' Free text name with no checks.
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
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    ''' <summary>
    ''' QueryResult separate from NotesAndAttachments and AttachedContentNotes.
    ''' </summary>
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
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' QueryResult held as is.
    ''' </summary>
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
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state Boolean: omitted, nil, or "true"/"false", depending on
    ''' Reference_customer__cSpecified and the value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Reference_customer__c() As System.Nullable(Of Boolean)
        Get
            Return Me.reference_customer__cField
        End Get
        Set
            Me.reference_customer__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts False; without it the Reference_customer__c value is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Reference_customer__cSpecified() As Boolean
        Get
            Return Me.reference_customer__cFieldSpecified
        End Get
        Set
            Me.reference_customer__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Boolean paired with the Specified flag below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Debitor_HH__c() As System.Nullable(Of Boolean)
        Get
            Return Me.sAP_Debitor_HH__cField
        End Get
        Set
            Me.sAP_Debitor_HH__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set by XmlSerializer when the matching element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SAP_Debitor_HH__cSpecified() As Boolean
        Get
            Return Me.sAP_Debitor_HH__cFieldSpecified
        End Get
        Set
            Me.sAP_Debitor_HH__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String property that shares its name with the type held by Subsidiary__r. Its element
    ''' carries plain text, while Subsidiary__r carries a nested object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subsidiary__c() As String
        Get
            Return Me.subsidiary__cField
        End Get
        Set
            Me.subsidiary__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Subsidiary__c object, set independently of the Subsidiary__c text property.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Subsidiary__r() As Subsidiary__c
        Get
            Return Me.subsidiary__rField
        End Get
        Set
            Me.subsidiary__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Full date-time; depends on SystemModstampSpecified.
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
    
    ''' <summary>
    ''' QueryResult left as assigned or read.
    ''' </summary>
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
    
    ''' <summary>
    ''' QueryResult separate from TaskRelations.
    ''' </summary>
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
    ''' The property has the same name as its type; the element holds that object's fields when the
    ''' value is set.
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
    ''' Three-state flag, written only when VIP__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VIP__c() As System.Nullable(Of Boolean)
        Get
            Return Me.vIP__cField
        End Get
        Set
            Me.vIP__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so VIP__c is omitted from a newly built record.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VIP__cSpecified() As Boolean
        Get
            Return Me.vIP__cFieldSpecified
        End Get
        Set
            Me.vIP__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The name starts in lowercase, unlike most properties here. Because matching is
    ''' case-sensitive, the incoming element must use this exact casing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property additional_accounting_info__c() As String
        Get
            Return Me.additional_accounting_info__cField
        End Get
        Set
            Me.additional_accounting_info__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Day-only value through DataType "date"; any time part is dropped on write.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property additional_accounting_info_resub_date__c() As System.Nullable(Of Date)
        Get
            Return Me.additional_accounting_info_resub_date__cField
        End Get
        Set
            Me.additional_accounting_info_resub_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set with the resubmission date or the date is not written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property additional_accounting_info_resub_date__cSpecified() As Boolean
        Get
            Return Me.additional_accounting_info_resub_date__cFieldSpecified
        End Get
        Set
            Me.additional_accounting_info_resub_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no checks.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property additional_service_info__c() As String
        Get
            Return Me.additional_service_info__cField
        End Get
        Set
            Me.additional_service_info__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same day-only handling as the accounting resubmission date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property additional_service_info_resub_date__c() As System.Nullable(Of Date)
        Get
            Return Me.additional_service_info_resub_date__cField
        End Get
        Set
            Me.additional_service_info_resub_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts False; governs whether the service resubmission date is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property additional_service_info_resub_date__cSpecified() As Boolean
        Get
            Return Me.additional_service_info_resub_date__cFieldSpecified
        End Get
        Set
            Me.additional_service_info_resub_date__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Identifier text stored as given; uniqueness is not checked here.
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
    ''' Text half of the adviser pair; it does not update reference_customer_adviser__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property reference_customer_adviser__c() As String
        Get
            Return Me.reference_customer_adviser__cField
        End Get
        Set
            Me.reference_customer_adviser__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' User object set separately from reference_customer_adviser__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property reference_customer_adviser__r() As User
        Get
            Return Me.reference_customer_adviser__rField
        End Get
        Set
            Me.reference_customer_adviser__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property reference_customer_info__c() As String
        Get
            Return Me.reference_customer_info__cField
        End Get
        Set
            Me.reference_customer_info__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Any string is accepted as the shipment mode.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property shipmentMode__c() As String
        Get
            Return Me.shipmentMode__cField
        End Get
        Set
            Me.shipmentMode__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text half of the shipping address pair.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property shipping_address__c() As String
        Get
            Return Me.shipping_address__cField
        End Get
        Set
            Me.shipping_address__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Account object, distinct from Account__r even though both hold the Account type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property shipping_address__r() As Account
        Get
            Return Me.shipping_address__rField
        End Get
        Set
            Me.shipping_address__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Email text with no format check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sparepartBillEmail__c() As String
        Get
            Return Me.sparepartBillEmail__cField
        End Get
        Set
            Me.sparepartBillEmail__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state Boolean whose element depends on sparepartFilePerMail__cSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sparepartFilePerMail__c() As System.Nullable(Of Boolean)
        Get
            Return Me.sparepartFilePerMail__cField
        End Get
        Set
            Me.sparepartFilePerMail__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts False; set it to True to send sparepartFilePerMail__c.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sparepartFilePerMail__cSpecified() As Boolean
        Get
            Return Me.sparepartFilePerMail__cFieldSpecified
        End Get
        Set
            Me.sparepartFilePerMail__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Three-state Boolean, independent of sparepartFilePerMail__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property sparepartInfoPerEmail__c() As System.Nullable(Of Boolean)
        Get
            Return Me.sparepartInfoPerEmail__cField
        End Get
        Set
            Me.sparepartInfoPerEmail__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The name must stay sparepartInfoPerEmail__c plus Specified for XmlSerializer to link it to
    ''' its value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sparepartInfoPerEmail__cSpecified() As Boolean
        Get
            Return Me.sparepartInfoPerEmail__cFieldSpecified
        End Get
        Set
            Me.sparepartInfoPerEmail__cFieldSpecified = value
        End Set
    End Property
End Class

' Defines data classes that XmlSerializer maps to and from records in the
' urn:sobject.enterprise.soap.sforce.com namespace: Asset, PartnerRole and
' PartnerMarketingBudgetShare, each deriving from sObject. Every public property reads and writes
' one private field with no checks or side effects, so the XML attributes on each property decide
' the wire form. Every element is marked IsNullable, so a Nothing value is written as an xsi:nil
' element. Each Nullable value member is paired with an XmlIgnore'd ...Specified flag that decides
' whether its element is written at all. Related records appear twice, as a nested object and as a
' separate Id string, and the classes never keep the two in step. Option Strict Off allows
' implicit narrowing conversions and late binding anywhere in the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Asset derives from sObject, so an instance can be assigned wherever an sObject is expected, and
''' XmlType places its XML type name in the enterprise namespace. Serializable permits runtime
''' serialization of the whole object graph, DebuggerStepThrough makes the debugger step over every
''' accessor here, and DesignerCategory("code") keeps the designer from opening the class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Asset
    Inherits sObject
    
    ''' <summary>
    ''' Holds the related Account record as a nested object, while accountIdField holds its Id
    ''' separately. Nothing in this class copies one into the other, so a caller that sets only one
    ''' sends only one.
    ''' </summary>
    Private accountField As Account
    
    Private accountIdField As String
    
    ''' <summary>
    ''' Child-record collections such as this one are held as whole QueryResult objects. Each stays
    ''' Nothing unless the incoming XML carried the element, and the class does no loading or paging
    ''' of its own.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private alfrescoSearch__cField As String
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private casesField As QueryResult
    
    Private childAssetsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private competitor__cField As String
    
    Private contactField As Contact
    
    ''' <summary>
    ''' Holds the Contact's Id as a String, separate from contactField. No format or length is
    ''' enforced, so any text assigned here is written as is.
    ''' </summary>
    Private contactIdField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Value-typed members come in pairs: the Nullable value and a Boolean flag. XmlSerializer
    ''' finds the flag by the ...Specified naming rule and uses it to decide whether the element
    ''' exists at all.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False. On a new Asset, no Nullable member is written until its flag is set, even
    ''' after a value has been assigned to it.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Stores a calendar date only, as far as the wire is concerned. The property's DataType date
    ''' setting writes the xs:date form, so any time of day held in the Date is dropped when
    ''' serialized.
    ''' </summary>
    Private installDateField As System.Nullable(Of Date)
    
    Private installDateFieldSpecified As Boolean
    
    Private isCompetitorProductField As System.Nullable(Of Boolean)
    
    Private isCompetitorProductFieldSpecified As Boolean
    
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
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Asset can nest other Asset objects through Parent and RootAsset. XmlSerializer writes nested
    ''' objects inline and fails on a circular reference, so an object graph must not lead back to
    ''' an Asset that is already being written.
    ''' </summary>
    Private parentField As Asset
    
    Private parentEntitiesField As QueryResult
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Price and Quantity use Nullable(Of Double), so decimal amounts pass through binary floating
    ''' point on the way in and out.
    ''' </summary>
    Private priceField As System.Nullable(Of Double)
    
    Private priceFieldSpecified As Boolean
    
    Private primaryAssetsField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private product2Field As Product2
    
    Private product2IdField As String
    
    Private purchaseDateField As System.Nullable(Of Date)
    
    Private purchaseDateFieldSpecified As Boolean
    
    Private quantityField As System.Nullable(Of Double)
    
    Private quantityFieldSpecified As Boolean
    
    Private relatedAssetsField As QueryResult
    
    Private rootAssetField As Asset
    
    Private rootAssetIdField As String
    
    ''' <summary>
    ''' Status is a free String, and no list of allowed values is enforced here.
    ''' </summary>
    Private statusField As String
    
    Private stockKeepingUnitField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    Private usageEndDateField As System.Nullable(Of Date)
    
    Private usageEndDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds whatever access details arrive with the record. No setter in this class consults it
    ''' before storing a value.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private wOOD_number__cField As String
    
    Private extern_Id__cField As String
    
    Private guarantee_end_date__cField As System.Nullable(Of Date)
    
    Private guarantee_end_date__cFieldSpecified As Boolean
    
    Private model_range__cField As String
    
    Private order_number__cField As String
    
    Private product_number__cField As String
    
    Private project_manager__cField As String
    
    ''' <summary>
    ''' project_manager__c keeps the related user's Id as a String, and project_manager__r keeps the
    ''' nested User. They are separate fields with no link between them.
    ''' </summary>
    Private project_manager__rField As User
    
    Private serial_number__cField As String
    
    Private year_of_manufacture__cField As String
    
    ''' <summary>
    ''' IsNullable true means a Nothing Account is written as an empty element marked xsi:nil="true"
    ''' rather than omitted. An unset reference therefore still appears in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            ' Assigning here leaves AccountId untouched. A caller that changes the related account
            ' must update both members if both are meant to agree.
            Me.accountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name comes straight from the property name, since no ElementName is given.
    ''' Renaming the property changes the XML it reads and writes.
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
    ''' Returns Nothing when the serialized record carried no such element or carried it as nil.
    ''' Check for Nothing before reading from it.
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
    ''' The __c suffix is part of the element name as written. XML names must match exactly, so the
    ''' property must keep this spelling to bind to incoming data.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AlfrescoSearch__c() As String
        Get
            Return Me.alfrescoSearch__cField
        End Get
        Set
            Me.alfrescoSearch__cField = value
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
    Public Property ChildAssets() As QueryResult
        Get
            Return Me.childAssetsField
        End Get
        Set
            Me.childAssetsField = value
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
    Public Property Competitor__c() As String
        Get
            Return Me.competitor__cField
        End Get
        Set
            Me.competitor__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Contact and ContactId follow the same object-plus-Id split as Account and AccountId.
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
    ''' With no DataType setting, a Date is written as a full xs:dateTime. This differs from
    ''' InstallDate and the other date-only members further down.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            ' Returns the Nullable value as stored. Test HasValue or compare with Nothing before
            ' using .Value, which throws when no value is held.
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer skips CreatedDate on write
    ''' when the flag is False, and sets the flag to True on read when the element was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Setting this to True while CreatedDate is still Nothing writes a nil CreatedDate
            ' element, which differs from omitting it. Three states are possible: absent, nil, or
            ' a value.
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
    ''' Worked example: a Date that holds a morning time is written with only its year, month and
    ''' day. Reading it back yields midnight of that day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property InstallDate() As System.Nullable(Of Date)
        Get
            Return Me.installDateField
        End Get
        Set
            Me.installDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set to True alongside InstallDate. Assigning InstallDate alone leaves this flag
    ''' False, and the date is left out of the serialized output without any error.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstallDateSpecified() As Boolean
        Get
            Return Me.installDateFieldSpecified
        End Get
        Set
            Me.installDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nullable(Of Boolean) with its flag gives three states on the wire: element absent, element
    ''' nil, or true/false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCompetitorProduct() As System.Nullable(Of Boolean)
        Get
            Return Me.isCompetitorProductField
        End Get
        Set
            Me.isCompetitorProductField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCompetitorProductSpecified() As Boolean
        Get
            Return Me.isCompetitorProductFieldSpecified
        End Get
        Set
            Me.isCompetitorProductFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning here only changes this object's field; no call or check follows.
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
    
    ''' <summary>
    ''' Like the other audit dates, it is stored as received. Nothing here compares it with
    ''' SystemModstamp or CreatedDate.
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
    
    ''' <summary>
    ''' Holds a full Asset, so one Asset can contain a chain of parents of the same type.
    ''' XmlSerializer walks that chain depth-first when writing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Asset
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
    
    ''' <summary>
    ''' Price is written only when PriceSpecified is True. A value of Nothing with the flag True
    ''' becomes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Price() As System.Nullable(Of Double)
        Get
            Return Me.priceField
        End Get
        Set
            Me.priceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked example: Price = 12.5 with PriceSpecified False produces no Price element. Setting
    ''' PriceSpecified to True then writes 12.5.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PriceSpecified() As Boolean
        Get
            Return Me.priceFieldSpecified
        End Get
        Set
            Me.priceFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrimaryAssets() As QueryResult
        Get
            Return Me.primaryAssetsField
        End Get
        Set
            Me.primaryAssetsField = value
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
    ''' Product2 and Product2Id are stored independently, like the other object-plus-Id pairs.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product2() As Product2
        Get
            Return Me.product2Field
        End Get
        Set
            Me.product2Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product2Id() As String
        Get
            Return Me.product2IdField
        End Get
        Set
            Me.product2IdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only, like InstallDate. A value must also be flagged through PurchaseDateSpecified to
    ''' be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property PurchaseDate() As System.Nullable(Of Date)
        Get
            Return Me.purchaseDateField
        End Get
        Set
            Me.purchaseDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PurchaseDateSpecified() As Boolean
        Get
            Return Me.purchaseDateFieldSpecified
        End Get
        Set
            Me.purchaseDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Quantity is a Double, so fractional amounts such as 2.5 pass through unchanged. Nothing here
    ''' rounds them or checks their range.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Quantity() As System.Nullable(Of Double)
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property QuantitySpecified() As Boolean
        Get
            Return Me.quantityFieldSpecified
        End Get
        Set
            Me.quantityFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedAssets() As QueryResult
        Get
            Return Me.relatedAssetsField
        End Get
        Set
            Me.relatedAssetsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' RootAsset may refer to the same object as Parent or to a different one. The class imposes no
    ''' relation between the two.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RootAsset() As Asset
        Get
            Return Me.rootAssetField
        End Get
        Set
            Me.rootAssetField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RootAssetId() As String
        Get
            Return Me.rootAssetIdField
        End Get
        Set
            Me.rootAssetIdField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StockKeepingUnit() As String
        Get
            Return Me.stockKeepingUnitField
        End Get
        Set
            Me.stockKeepingUnitField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A full dateTime, like CreatedDate. This class only stores it and never updates it when other
    ''' properties change.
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
    ''' Date-only, with no check here against PurchaseDate or InstallDate. Any ordering among those
    ''' dates is not enforced by this class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property UsageEndDate() As System.Nullable(Of Date)
        Get
            Return Me.usageEndDateField
        End Get
        Set
            Me.usageEndDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UsageEndDateSpecified() As Boolean
        Get
            Return Me.usageEndDateFieldSpecified
        End Get
        Set
            Me.usageEndDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a nested UserRecordAccess as received. Like every reference member, it is written as
    ''' nil when Nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WOOD_number__c() As String
        Get
            Return Me.wOOD_number__cField
        End Get
        Set
            Me.wOOD_number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Element names are matched case-sensitively, so an element spelled with a capital E would not
    ''' bind to this property.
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
    ''' A date-only member with the same pairing rule. Its flag name is this exact property name
    ''' followed by Specified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property guarantee_end_date__c() As System.Nullable(Of Date)
        Get
            Return Me.guarantee_end_date__cField
        End Get
        Set
            Me.guarantee_end_date__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer finds this flag by appending Specified to the property name. Renaming
    ''' guarantee_end_date__c without renaming this property breaks the link, and the date element
    ''' would then be written every time, as nil when empty.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property guarantee_end_date__cSpecified() As Boolean
        Get
            Return Me.guarantee_end_date__cFieldSpecified
        End Get
        Set
            Me.guarantee_end_date__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property model_range__c() As String
        Get
            Return Me.model_range__cField
        End Get
        Set
            Me.model_range__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property order_number__c() As String
        Get
            Return Me.order_number__cField
        End Get
        Set
            Me.order_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property product_number__c() As String
        Get
            Return Me.product_number__cField
        End Get
        Set
            Me.product_number__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds an Id String for the related user. The matching nested User is kept in
    ''' project_manager__r below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property project_manager__c() As String
        Get
            Return Me.project_manager__cField
        End Get
        Set
            Me.project_manager__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a User object that is read or written inline. Setting it does not fill
    ''' project_manager__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property project_manager__r() As User
        Get
            Return Me.project_manager__rField
        End Get
        Set
            Me.project_manager__rField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serial_number__c() As String
        Get
            Return Me.serial_number__cField
        End Get
        Set
            Me.serial_number__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property year_of_manufacture__c() As String
        Get
            Return Me.year_of_manufacture__cField
        End Get
        Set
            Me.year_of_manufacture__cField = value
        End Set
    End Property
End Class

''' <summary>
''' PartnerRole has the same shape as Asset with fewer members: audit fields, labels and an Integer
''' sort position. All members are plain storage, and the class derives from sObject.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerRole
    Inherits sObject
    
    Private apiNameField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Uses the same value-plus-flag pairing as Asset. createdDateFieldSpecified decides whether
    ''' this date is written.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    Private reverseRoleField As String
    
    ''' <summary>
    ''' Nullable(Of Integer). A number in the incoming XML that is outside Integer range makes
    ''' deserialization fail rather than wrap around.
    ''' </summary>
    Private sortOrderField As System.Nullable(Of Integer)
    
    Private sortOrderFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' ApiName and MasterLabel are free strings. Nothing here checks their format, length or
    ''' uniqueness.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiName() As String
        Get
            Return Me.apiNameField
        End Get
        Set
            Me.apiNameField = value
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
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ReverseRole is a plain String rather than a PartnerRole object, so no nested record is read
    ''' or written for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReverseRole() As String
        Get
            Return Me.reverseRoleField
        End Get
        Set
            Me.reverseRoleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The sort position is stored as given. Ties, gaps and negative numbers are all accepted,
    ''' because no comparison happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SortOrder() As System.Nullable(Of Integer)
        Get
            Return Me.sortOrderField
        End Get
        Set
            Me.sortOrderField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked example: SortOrder = 0 with SortOrderSpecified True writes a 0 element. With the flag
    ''' False, the zero is not sent at all, so the flag and not the value decides whether the
    ''' element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SortOrderSpecified() As Boolean
        Get
            Return Me.sortOrderFieldSpecified
        End Get
        Set
            Me.sortOrderFieldSpecified = value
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
''' Holds a share record that links a parent PartnerMarketingBudget to a Name-typed user-or-group
''' entry. The access level and row cause are strings, and everything is stored without checks, as
''' in the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class PartnerMarketingBudgetShare
    Inherits sObject
    
    Private accessLevelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' lastModifiedByField and lastModifiedByIdField split the modifying user into a nested User
    ''' and an Id string.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as PartnerMarketingBudget, so only that class or a subclass can be assigned here.
    ''' </summary>
    Private parentField As PartnerMarketingBudget
    
    Private parentIdField As String
    
    Private rowCauseField As String
    
    ''' <summary>
    ''' Typed as Name. Its Id is kept separately in userOrGroupIdField, and the two are not
    ''' synchronized.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    ''' <summary>
    ''' AccessLevel and RowCause are plain Strings. Any value assigned is stored and written as
    ''' given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted and LastModifiedDate are this class's only value-typed members. Each needs its
    ''' flag set to appear when serialized.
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
    
    ''' <summary>
    ''' Setting Parent does not set ParentId, and deserializing one does not fill the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PartnerMarketingBudget
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Because of IsNullable, a Nothing value is written as a nil element rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Read and written as a plain String element. The class does not check that it matches
    ''' UserOrGroup.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

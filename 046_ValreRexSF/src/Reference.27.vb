' Describes five record shapes that the XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace: two tag records, the main Sales_Rep_Manager__c
' record, and a history record and a feed record that point at it. Every public property only
' returns or stores its private backing field, so no validation, defaulting or cross-field logic
' runs on get or set. Each Nullable Date, Boolean or Integer field has an XmlIgnore'd Specified
' flag. That flag decides whether the element is written at all, and it records whether the
' element was present when read. Callers must set the flag to True as well as assigning the value,
' because assigning the value leaves the flag unchanged. The tag, history and feed classes reach a
' Sales_Rep_Manager__c or Sales_Rep_Company__c through Item or Parent, and the main record reaches
' User and Sales_Rep__c objects, so one serialized object can carry a nested graph.
Option Strict On
Option Explicit On



''' <summary>
''' Tag record whose Item holds a nested Sales_Rep_Manager__c. Serializable also lets binary
''' formatters copy the private fields. DebuggerStepThrough makes the debugger step over these
''' one-line accessors. The XmlType namespace qualifies the type's elements, so incoming XML must
''' use exactly that namespace URI for the serializer to match them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_Manager__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for CreatedDate, Nothing by default. Even when it holds a value, nothing is
    ''' written until createdDateFieldSpecified is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False, so a newly built tag omits CreatedDate on output. While reading, the
    ''' serializer sets it to True when the CreatedDate element is present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three states are possible: True, False or Nothing. With its Specified flag set, Nothing is
    ''' written as a nil element rather than being left out.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested record object. Nothing in this class keeps it in step with itemIdField, so setting
    ''' one leaves the other as it was.
    ''' </summary>
    Private itemField As Sales_Rep_Manager__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested definition object, held separately from tagDefinitionIdField. The class never checks
    ''' that the two agree.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' IsNullable:=true means that if CreatedDateSpecified is True while the value is Nothing, the
    ''' element is still written and marked xsi:nil instead of being dropped.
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
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer uses the name-plus-Specified
    ''' convention to decide whether CreatedDate is emitted: a set date with this flag False
    ''' produces no CreatedDate element at all.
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
    ''' Worked case: IsDeleted = False with IsDeletedSpecified = True writes the element with false.
    ''' With the flag False nothing is written, and a reader cannot tell false from absent.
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
    ''' Read this flag after deserializing before trusting IsDeleted. A False flag means the element
    ''' was missing, not that the record is undeleted.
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
    ''' There is no Specified flag for this reference type, so a Nothing Item is still written as an
    ''' empty element carrying xsi:nil because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Sales_Rep_Manager__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing string is written as a nil element. Any other text is written as is, with no
    ''' format or length check here.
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
    ''' Same handling as CreatedDate: IsNullable controls the nil case, and SystemModstampSpecified
    ''' controls whether the element appears at all.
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
    ''' Setting SystemModstamp alone is not enough for output; this flag must also be True or the
    ''' element is skipped.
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
    ''' The property shares its name with its type, so the XML element is TagDefinition and the
    ''' nested object is written with that type's own members.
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
    ''' Plain String with no check on allowed values; whatever text is assigned is serialized
    ''' unchanged.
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
''' Main record, reached from the tag, history and feed classes through their Item or Parent
''' properties. It holds scalar fields, related User and Sales_Rep__c objects, and many QueryResult
''' properties for nested result sets. Each __r property sits beside a __c string property, and the
''' class does not link the two.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_Manager__c
    Inherits sObject
    
    ''' <summary>
    ''' First of the QueryResult fields. Each starts as Nothing and stays so unless the serializer
    ''' or a caller fills it, so check for Nothing before use.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' Nested User object kept separately from createdByIdField; assigning either leaves the other
    ''' untouched.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Paired with createdDateFieldSpecified like every Nullable field in this class; the value
    ''' alone does not reach the XML.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Stored and written as plain text; no code here checks its length or letters.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Tri-state deletion flag whose output depends on isDeletedFieldSpecified, as with the other
    ''' Nullable fields.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the other dates here, this one is serialized as a date only (see LastActivityDate),
    ''' so any time part is lost on output.
    ''' </summary>
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested User object for the last modifier, independent of lastModifiedByIdField.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Typed Name, whereas createdByField and lastModifiedByField are typed User, so code that
    ''' handles owners and creators gets different types back.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Custom string fields such as this one and the two that follow are stored and written without
    ''' any check.
    ''' </summary>
    Private productGroup2__cField As String
    
    Private product_Category__cField As String
    
    Private product_Unit__cField As String
    
    ''' <summary>
    ''' String kept beside rVM__rField. Nothing here copies a value from one to the other.
    ''' </summary>
    Private rVM__cField As String
    
    Private rVM__rField As User
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' The 1 suffix exists only in VB; the XML element for this field is Sales_Rep_Manager__c, as
    ''' set on its property.
    ''' </summary>
    Private sales_Rep_Manager__c1Field As String
    
    Private sales_Rep_Manager__rField As User
    
    Private sales_Rep__cField As String
    
    ''' <summary>
    ''' The only nested object in this class of a type other than User, Name, QueryResult or
    ''' UserRecordAccess. It is serialized with that type's own members.
    ''' </summary>
    Private sales_Rep__rField As Sales_Rep__c
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested tags result, independent of the Sales_Rep_Manager__Tag objects that point back here
    ''' through Item.
    ''' </summary>
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Nested access object; its property shares its name with its type.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' IsNullable writes a Nothing result as a nil element. That pattern repeats for every
    ''' QueryResult property below.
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
    ''' Nested User. When Nothing it is written as a nil element, and no Specified flag exists to
    ''' leave it out.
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
    ''' The ID string is serialized on its own, so output can carry an ID with no CreatedBy object,
    ''' or the reverse.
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
    
    ''' <summary>
    ''' The XML text is exactly what was assigned; the code adds no format rules.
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
    ''' Nested result set that starts as Nothing and is never filled by this class itself.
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
    ''' IsDeleted and IsDeletedSpecified must be set together when building a record to send; the
    ''' value alone is not written.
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
    ''' DataType:="date" makes the serializer write xs:date text with no time of day. A value read
    ''' back has its time at midnight, so compare only the Date part after a round trip.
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
    ''' Governs LastActivityDate the same way as the other flags. A False flag also means the
    ''' date-only element was not in the input.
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
    ''' Full date and time, unlike LastActivityDate, because no DataType is given here.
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
    ''' Must be True for LastModifiedDate to be written. After a read it is False when the element
    ''' was missing.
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
    ''' A Nothing name is written as nil; an assigned name is written unchanged.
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
    ''' Owner is typed Name while OwnerId is a String. The two are serialized separately and never
    ''' reconciled.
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
    ''' Only stored here; nothing checks that it matches Owner.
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
    ''' Custom field kept as free text; its contents are never split or checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProductGroup2__c() As String
        Get
            Return Me.productGroup2__cField
        End Get
        Set
            Me.productGroup2__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_Category__c() As String
        Get
            Return Me.product_Category__cField
        End Get
        Set
            Me.product_Category__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_Unit__c() As String
        Get
            Return Me.product_Unit__cField
        End Get
        Set
            Me.product_Unit__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String counterpart to RVM__r; the class keeps them apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RVM__c() As String
        Get
            Return Me.rVM__cField
        End Get
        Set
            Me.rVM__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User, written as nil when Nothing. It is not derived from RVM__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RVM__r() As User
        Get
            Return Me.rVM__rField
        End Get
        Set
            Me.rVM__rField = value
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
    ''' The explicit element name maps this VB property onto the XML element Sales_Rep_Manager__c.
    ''' Without it, the serializer would read and write an element called Sales_Rep_Manager__c1, and
    ''' the value would silently go missing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Sales_Rep_Manager__c", IsNullable:=true)>  _
    Public Property Sales_Rep_Manager__c1() As String
        Get
            Return Me.sales_Rep_Manager__c1Field
        End Get
        Set
            Me.sales_Rep_Manager__c1Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested User, held separately from Sales_Rep_Manager__c1 and never filled from it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Manager__r() As User
        Get
            Return Me.sales_Rep_Manager__rField
        End Get
        Set
            Me.sales_Rep_Manager__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String beside Sales_Rep__r; changing one does not update the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__c() As String
        Get
            Return Me.sales_Rep__cField
        End Get
        Set
            Me.sales_Rep__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Sales_Rep__c object. When present, its whole member set is written inside this
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.sales_Rep__rField
        End Get
        Set
            Me.sales_Rep__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-time value written only while SystemModstampSpecified is True.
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
    ''' Nested result set, written as nil when Nothing.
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
    ''' The property name equals its type name, so the element is UserRecordAccess and its contents
    ''' follow that type's members.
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
''' Change record pointing at a Sales_Rep_Manager__c through Parent. It has no LastModified or
''' SystemModstamp fields, and its CreatedBy is typed Name rather than User as on the main record.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_Manager__History
    Inherits sObject
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text stored as given; nothing here checks it against the main record's property names.
    ''' </summary>
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed Object so a value of any type fits; see NewValue for how its runtime type travels in
    ''' the XML.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    Private parentField As Sales_Rep_Manager__c
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Name-typed creator, which differs from the User-typed CreatedBy on Sales_Rep_Manager__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    ''' Only creation time is kept on this record; with CreatedDateSpecified False even that is
    ''' absent from the output.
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
    
    ''' <summary>
    ''' Plain text written unchanged; a Nothing value is written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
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
    ''' Because the declared type is Object, XmlSerializer writes an xsi:type attribute naming the
    ''' runtime type, and on reading it picks the CLR type from that attribute. Writing a runtime
    ''' type the serializer was not told about raises an InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Handled like NewValue. The two are independent, so one may be Nothing, written as nil, while
    ''' the other holds a value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested main record. Nothing here ties it to ParentId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Sales_Rep_Manager__c
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored beside Parent; the class never fills one from the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Feed post attached to a Sales_Rep_Manager__c through Parent. It holds post text, counts and
''' flags, plus QueryResult sub-collections for attachments, comments, likes, signals and tracked
''' changes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_Manager__Feed
    Inherits sObject
    
    ''' <summary>
    ''' Post text kept as a String. Its markup, if any, is not parsed here, and IsRichText is not
    ''' derived from it.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Nothing until set. With commentCountFieldSpecified False the count is left out, so 0 and
    ''' missing can be told apart only through the flag.
    ''' </summary>
    Private commentCountField As System.Nullable(Of Integer)
    
    Private commentCountFieldSpecified As Boolean
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested result sets such as this one start as Nothing and are filled only by deserialization
    ''' or by the caller.
    ''' </summary>
    Private feedAttachmentsField As QueryResult
    
    Private feedCommentsField As QueryResult
    
    Private feedLikesField As QueryResult
    
    Private feedSignalsField As QueryResult
    
    Private feedTrackedChangesField As QueryResult
    
    ''' <summary>
    ''' Name-typed object stored apart from insertedByIdField.
    ''' </summary>
    Private insertedByField As Name
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Flag stored separately from bodyField. Nothing in this class reads the body to set it.
    ''' </summary>
    Private isRichTextField As System.Nullable(Of Boolean)
    
    Private isRichTextFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Same value-plus-flag pattern as commentCountField.
    ''' </summary>
    Private likeCountField As System.Nullable(Of Integer)
    
    Private likeCountFieldSpecified As Boolean
    
    ''' <summary>
    ''' Free text with no URI parsing or check.
    ''' </summary>
    Private linkUrlField As String
    
    Private networkScopeField As String
    
    Private parentField As Sales_Rep_Manager__c
    
    Private parentIdField As String
    
    Private relatedRecordIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
    Private typeField As String
    
    Private visibilityField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked case: CommentCount = 3 with CommentCountSpecified = True writes an element holding 3.
    ''' CommentCount = 3 with the flag still False writes nothing, so set both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommentCount() As System.Nullable(Of Integer)
        Get
            Return Me.commentCountField
        End Get
        Set
            Me.commentCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Excluded from the XML itself; it gates CommentCount on output and reports its presence after
    ''' input.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CommentCountSpecified() As Boolean
        Get
            Return Me.commentCountFieldSpecified
        End Get
        Set
            Me.commentCountFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    
    ''' <summary>
    ''' Nested result set, written as nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedAttachments() As QueryResult
        Get
            Return Me.feedAttachmentsField
        End Get
        Set
            Me.feedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedComments() As QueryResult
        Get
            Return Me.feedCommentsField
        End Get
        Set
            Me.feedCommentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedLikes() As QueryResult
        Get
            Return Me.feedLikesField
        End Get
        Set
            Me.feedLikesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSignals() As QueryResult
        Get
            Return Me.feedSignalsField
        End Get
        Set
            Me.feedSignalsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedTrackedChanges() As QueryResult
        Get
            Return Me.feedTrackedChangesField
        End Get
        Set
            Me.feedTrackedChangesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A second Name-typed person reference beside CreatedBy. Both are stored as given, with no
    ''' check that they differ or match.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As Name
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
        End Set
    End Property
    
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
    ''' Can disagree with Body, since neither property looks at the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isRichTextField
        End Get
        Set
            Me.isRichTextField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for IsRichText to appear in the output, even when IsRichText holds False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRichTextSpecified() As Boolean
        Get
            Return Me.isRichTextFieldSpecified
        End Get
        Set
            Me.isRichTextFieldSpecified = value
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
    ''' Integer count written only when LikeCountSpecified is True. It is not computed from
    ''' FeedLikes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LikeCount() As System.Nullable(Of Integer)
        Get
            Return Me.likeCountField
        End Get
        Set
            Me.likeCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LikeCountSpecified() As Boolean
        Get
            Return Me.likeCountFieldSpecified
        End Get
        Set
            Me.likeCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and written unchanged; a Nothing link is written as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkUrl() As String
        Get
            Return Me.linkUrlField
        End Get
        Set
            Me.linkUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain String with no allowed-value check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkScope() As String
        Get
            Return Me.networkScopeField
        End Get
        Set
            Me.networkScopeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested main record; a feed can be serialized with Parent set, ParentId set, both or neither.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Sales_Rep_Manager__c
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
    
    ''' <summary>
    ''' A plain String with no matching object property here, unlike ParentId, which sits beside
    ''' Parent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date and time written only while SystemModstampSpecified is True.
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
    ''' Title text is kept as given, separate from Body.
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
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text; nothing here limits which values are accepted.
    ''' </summary>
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

''' <summary>
''' Same fields and flags as Sales_Rep_Manager__Tag, but Item holds a Sales_Rep_Company__c. The two
''' tag classes share no base beyond sObject, so a change to one is not picked up by the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_Company__Tag
    Inherits sObject
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested company record, kept apart from itemIdField with no syncing between them.
    ''' </summary>
    Private itemField As Sales_Rep_Company__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' Written only while CreatedDateSpecified is True. A Nothing value with the flag set becomes a
    ''' nil element.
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
    ''' Starts False; a caller building a tag to send must turn it on for CreatedDate to be written.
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
    ''' Tri-state flag whose output depends on IsDeletedSpecified.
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
    ''' Nested company record written as nil when Nothing; no Specified flag can omit it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Sales_Rep_Company__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ID string stored on its own, not derived from Item.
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
    ''' Same gating as CreatedDate, through SystemModstampSpecified.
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
    ''' Property and type share the name TagDefinition. The nested object is written with that
    ''' type's members, and a Nothing value is written as nil.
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
    ''' Text stored and written unchanged, with no check on allowed values.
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

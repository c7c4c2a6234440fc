' Holds three custom-object records of the Salesforce enterprise SOAP API as plain property bags
' that XmlSerializer reads from and writes to XML. Each class inherits sObject, so an instance can
' be passed or stored wherever the code works with sObject. Each also declares its XML type in the
' sobject enterprise namespace, so typed record elements in that namespace map onto these classes.
' Every property only reads or writes its private backing field: nothing validates, converts or
' computes. Each value-type field (dates, booleans, one double) has an XmlIgnore'd Specified flag
' that the serializer checks, so a caller must set both the value and its flag for the value to be
' sent, and must read the flag after deserialization to tell a missing element from a default.
' Reference-typed members link the records. A data set points to a previous data set and to a data
' source, a tag points to a data set, and child collections arrive as QueryResult objects.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' A data-set record. Its settings live in the custom string fields (main and related object,
''' filter, ordering, custom SOQL, recipient settings), next to the platform's audit fields and
''' child-relationship collections. DebuggerStepThrough makes the debugger step over these
''' accessors. Serializable also allows runtime serialization outside XmlSerializer.
''' DesignerCategory("code") keeps the IDE from opening the class in a visual designer. XmlType
''' places the type in the sobject enterprise namespace, which the serializer uses to match a typed
''' record element to this class.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class TemplateVizArt__Template_Data_Set__c
    Inherits sObject

    ''' <summary>
    ''' Child-relationship collections like this one are typed as QueryResult, not as arrays, so
    ''' related records are read through that type. Each stays Nothing unless the deserialized XML
    ''' contained that element.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' The creator reference is kept twice: this field holds a whole User record and
    ''' createdByIdField holds an Id string. Each is serialized on its own, so setting one leaves
    ''' the other unchanged, and both can be sent with different contents.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Nullable(Of Date) lets the date be absent, but whether the element is written depends on the
    ''' Specified flag below, not on HasValue.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' The serializer pairs this flag with createdDateField by the XxxSpecified naming rule. It
    ''' defaults to False, so a newly built record omits CreatedDate until the flag is set True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' A plain string with no check of its form; whatever the caller stores is written out as
    ''' given.
    ''' </summary>
    Private currencyIsoCodeField As String

    Private duplicateRecordItemsField As QueryResult

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    ''' <summary>
    ''' Like the date fields, the deletion marker depends on its Specified flag. A value of False
    ''' with the flag False sends nothing, which a reader cannot tell apart from a value that was
    ''' never set.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Same two-part reference as the creator fields: a User record here and an Id string in
    ''' lastModifiedByIdField, with nothing keeping them in agreement.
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

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    ''' <summary>
    ''' Third timestamp, handled like the other two. Each date has its own flag, so sending two
    ''' dates means setting two flags.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    ''' <summary>
    ''' The TemplateVizArt__ fields from here on are all Strings or record references. Filters,
    ''' field names and query text in them are carried as plain text, with no parsing or validation
    ''' in this class.
    ''' </summary>
    Private templateVizArt__Additional_Email_Recipient_Filter__cField As String

    ''' <summary>
    ''' Custom SOQL text is stored verbatim. Nothing here checks its syntax or escapes it beyond the
    ''' XML escaping the serializer applies.
    ''' </summary>
    Private templateVizArt__Custom_SOQL__cField As String

    Private templateVizArt__Email_Recipient_Field__cField As String

    Private templateVizArt__Email_Recipient_Object__cField As String

    Private templateVizArt__Filter_Condition__cField As String

    Private templateVizArt__Main_Object_Field__cField As String

    Private templateVizArt__Main_Object__cField As String

    Private templateVizArt__Order_By__cField As String

    ''' <summary>
    ''' Id form of the previous-data-set link. The record form is in the next field, and no code
    ''' here keeps the two in agreement.
    ''' </summary>
    Private templateVizArt__Previous_Template_Data_Set__cField As String

    ''' <summary>
    ''' Typed as this same class, so data-set records can nest through this link to any depth, and
    ''' the serializer walks each level recursively.
    ''' </summary>
    Private templateVizArt__Previous_Template_Data_Set__rField As TemplateVizArt__Template_Data_Set__c

    Private templateVizArt__Primary_Recipient_Filter__cField As String

    Private templateVizArt__Related_Object_Field__cField As String

    Private templateVizArt__Related_Object__cField As String

    ''' <summary>
    ''' A collection of data-set records, separate from the single previous-data-set record above.
    ''' </summary>
    Private templateVizArt__Template_Data_Sets__rField As QueryResult

    ''' <summary>
    ''' Id string of the data source. The matching record, if any, is in
    ''' templateVizArt__Template_Data_Source__rField.
    ''' </summary>
    Private templateVizArt__Template_Data_Source__cField As String

    Private templateVizArt__Template_Data_Source__rField As TemplateVizArt__Template_Data_Source__c

    Private templateVizArt__Type__cField As String

    ''' <summary>
    ''' The match key is stored as given. This class does not enforce uniqueness, so two instances
    ''' may hold the same key.
    ''' </summary>
    Private templateVizArt__Unique_Matchkey__cField As String

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' Unlike most relationship members here, this holds a single UserRecordAccess object, not a
    ''' QueryResult.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' IsNullable:=true makes the serializer write a Nothing value as an empty element marked
    ''' xsi:nil="true" instead of dropping it. Every non-flag property in these classes carries this
    ''' setting, so unset references still appear when a record is serialized.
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
    ''' The date is written only when CreatedDateSpecified is True. With the flag True and the value
    ''' Nothing, the element is written as xsi:nil.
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
    ''' XmlIgnore keeps the flag itself out of the XML. When reading, the serializer sets it True if
    ''' a CreatedDate element was present. For example, a message without CreatedDate leaves
    ''' CreatedDate Nothing and this flag False.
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
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    ''' <summary>
    ''' For example, assigning IsDeleted = True alone sends no IsDeleted element; the caller must
    ''' also set IsDeletedSpecified = True.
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
    ''' Read this after deserialization to learn whether IsDeleted arrived at all. False here with
    ''' IsDeleted Nothing means the element was missing; True with Nothing means it arrived as
    ''' xsi:nil.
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

    ''' <summary>
    ''' Separate from CreatedDateSpecified: each date has its own flag, and setting one does not
    ''' affect the others.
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
    ''' Name is a plain string. It is not tied to the record's Id, and no length or uniqueness rule
    ''' is applied here.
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
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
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
    ''' Defaults to False like the other flags, so SystemModstamp is left out of outgoing XML unless
    ''' this is set.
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
    Public Property TemplateVizArt__Additional_Email_Recipient_Filter__c() As String
        Get
            Return Me.templateVizArt__Additional_Email_Recipient_Filter__cField
        End Get
        Set
            Me.templateVizArt__Additional_Email_Recipient_Filter__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Custom_SOQL__c() As String
        Get
            Return Me.templateVizArt__Custom_SOQL__cField
        End Get
        Set
            Me.templateVizArt__Custom_SOQL__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Email_Recipient_Field__c() As String
        Get
            Return Me.templateVizArt__Email_Recipient_Field__cField
        End Get
        Set
            Me.templateVizArt__Email_Recipient_Field__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Email_Recipient_Object__c() As String
        Get
            Return Me.templateVizArt__Email_Recipient_Object__cField
        End Get
        Set
            Me.templateVizArt__Email_Recipient_Object__cField = value
        End Set
    End Property

    ''' <summary>
    ''' The filter, order-by and recipient-filter properties all hold free text. No member here
    ''' combines them into a query, and a Nothing value is sent as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Filter_Condition__c() As String
        Get
            Return Me.templateVizArt__Filter_Condition__cField
        End Get
        Set
            Me.templateVizArt__Filter_Condition__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Main_Object_Field__c() As String
        Get
            Return Me.templateVizArt__Main_Object_Field__cField
        End Get
        Set
            Me.templateVizArt__Main_Object_Field__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Main_Object__c() As String
        Get
            Return Me.templateVizArt__Main_Object__cField
        End Get
        Set
            Me.templateVizArt__Main_Object__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Order_By__c() As String
        Get
            Return Me.templateVizArt__Order_By__cField
        End Get
        Set
            Me.templateVizArt__Order_By__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this Id does not load, replace or clear the record in the __r property. Code that
    ''' changes one should decide what to do with the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Previous_Template_Data_Set__c() As String
        Get
            Return Me.templateVizArt__Previous_Template_Data_Set__cField
        End Get
        Set
            Me.templateVizArt__Previous_Template_Data_Set__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Me, or any record that leads back to this one, creates a cycle. XmlSerializer
    ''' detects circular references and throws when writing such a graph.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Previous_Template_Data_Set__r() As TemplateVizArt__Template_Data_Set__c
        Get
            Return Me.templateVizArt__Previous_Template_Data_Set__rField
        End Get
        Set
            Me.templateVizArt__Previous_Template_Data_Set__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Primary_Recipient_Filter__c() As String
        Get
            Return Me.templateVizArt__Primary_Recipient_Filter__cField
        End Get
        Set
            Me.templateVizArt__Primary_Recipient_Filter__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Related_Object_Field__c() As String
        Get
            Return Me.templateVizArt__Related_Object_Field__cField
        End Get
        Set
            Me.templateVizArt__Related_Object_Field__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Related_Object__c() As String
        Get
            Return Me.templateVizArt__Related_Object__cField
        End Get
        Set
            Me.templateVizArt__Related_Object__cField = value
        End Set
    End Property

    ''' <summary>
    ''' A child collection typed as QueryResult, while the previous-data-set member is a single
    ''' record, so the two are read differently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Data_Sets__r() As QueryResult
        Get
            Return Me.templateVizArt__Template_Data_Sets__rField
        End Get
        Set
            Me.templateVizArt__Template_Data_Sets__rField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Data_Source__c() As String
        Get
            Return Me.templateVizArt__Template_Data_Source__cField
        End Get
        Set
            Me.templateVizArt__Template_Data_Source__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Typed as the data-source record class. If the deserialized XML has only the Id string, this
    ''' stays Nothing and the __c property holds the Id.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Template_Data_Source__r() As TemplateVizArt__Template_Data_Source__c
        Get
            Return Me.templateVizArt__Template_Data_Source__rField
        End Get
        Set
            Me.templateVizArt__Template_Data_Source__rField = value
        End Set
    End Property

    ''' <summary>
    ''' Type is free text. No enumeration restricts it in this class, so any string, including
    ''' Nothing, is stored as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Type__c() As String
        Get
            Return Me.templateVizArt__Type__cField
        End Get
        Set
            Me.templateVizArt__Type__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Unique_Matchkey__c() As String
        Get
            Return Me.templateVizArt__Unique_Matchkey__cField
        End Get
        Set
            Me.templateVizArt__Unique_Matchkey__cField = value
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
''' A tag record that ties a TagDefinition to a data-set record. ItemId and TagDefinitionId hold the
''' Id strings, Item and TagDefinition hold the records, and Name and Type are plain strings. It has
''' no owner, last-modified or child-relationship members, only creation, deletion and modstamp
''' fields, each with its Specified flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class TemplateVizArt__Template_Data_Set__Tag
    Inherits sObject

    ''' <summary>
    ''' Same value-plus-flag rule as in the data-set class: this date is written only when
    ''' createdDateFieldSpecified is True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as the data-set class, so serializing a tag also serializes the whole data-set record
    ''' stored here, including that record's own nested relationships.
    ''' </summary>
    Private itemField As TemplateVizArt__Template_Data_Set__c

    ''' <summary>
    ''' Id string of the tagged item. Nothing checks that it matches Item when both are set.
    ''' </summary>
    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Record form of the tag definition. Its Id string is kept separately in tagDefinitionIdField,
    ''' and the two are independent.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    Private typeField As String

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
    ''' Setting Item does not change ItemId. Both are written as separate elements, and a Nothing
    ''' Item still writes an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As TemplateVizArt__Template_Data_Set__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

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
    ''' Like the other dates, SystemModstamp needs SystemModstampSpecified set True before it is
    ''' written.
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
    ''' Free text with no check against a fixed set of values; a Nothing value is written as
    ''' xsi:nil.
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
''' A record holding a sequence number and a value string, plus the platform's audit fields and
''' relationship collections. Unlike the data-set record, it has a SetupOwner pair and lacks the
''' Attachments, Notes and NotesAndAttachments collections. Its class attributes match the other two
''' classes, so it serializes the same way in the same namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class TemplateVizArt__HTML_Decode__c
    Inherits sObject

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private duplicateRecordItemsField As QueryResult

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private nameField As String

    Private networkUserHistoryRecentToRecordField As QueryResult

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    ''' <summary>
    ''' The owner record is typed as Name, not User; setupOwnerIdField holds its Id string
    ''' independently.
    ''' </summary>
    Private setupOwnerField As Name

    Private setupOwnerIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    ''' <summary>
    ''' The only numeric custom field in this document, held as Nullable(Of Double). Fractional
    ''' values are kept as given, and nothing rounds them to whole numbers.
    ''' </summary>
    Private templateVizArt__Sequence__cField As System.Nullable(Of Double)

    ''' <summary>
    ''' This flag must be True for a sequence value to be written. When reading, the serializer sets
    ''' it True if a sequence element was present.
    ''' </summary>
    Private templateVizArt__Sequence__cFieldSpecified As Boolean

    ''' <summary>
    ''' The value string gets the serializer's XML escaping on write and unescaping on read. No
    ''' other decoding or encoding happens in this class.
    ''' </summary>
    Private templateVizArt__Value__cField As String

    Private topicAssignmentsField As QueryResult

    Private userRecordAccessField As UserRecordAccess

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
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    ''' <summary>
    ''' The deletion marker follows the same value-plus-flag rule as in the other two classes.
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
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property

    ''' <summary>
    ''' A Nothing owner is written as xsi:nil, and setting the owner record does not fill
    ''' SetupOwnerId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupOwner() As Name
        Get
            Return Me.setupOwnerField
        End Get
        Set
            Me.setupOwnerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupOwnerId() As String
        Get
            Return Me.setupOwnerIdField
        End Get
        Set
            Me.setupOwnerIdField = value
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
    ''' For example, setting TemplateVizArt__Sequence__c = 2.5 with the Specified flag left False
    ''' sends no sequence element. After the flag is set True, the element carries 2.5.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Sequence__c() As System.Nullable(Of Double)
        Get
            Return Me.templateVizArt__Sequence__cField
        End Get
        Set
            Me.templateVizArt__Sequence__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Check this before reading the sequence after deserialization. False means no sequence
    ''' element arrived, and the value is then Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TemplateVizArt__Sequence__cSpecified() As Boolean
        Get
            Return Me.templateVizArt__Sequence__cFieldSpecified
        End Get
        Set
            Me.templateVizArt__Sequence__cFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TemplateVizArt__Value__c() As String
        Get
            Return Me.templateVizArt__Value__cField
        End Get
        Set
            Me.templateVizArt__Value__cField = value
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
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

' Holds one custom sales-rep record as a plain data object that XmlSerializer reads from and
' writes to SOAP messages in the urn:sobject.enterprise.soap.sforce.com namespace. Each member is
' a private backing field paired with a public property whose getter and setter pass the value
' straight through, with no checks or conversion, so the XML attributes on the properties alone
' decide the wire format. Child relationships are held as QueryResult values, single related
' records as User, Name or Campaign, and columns as String or Nullable values. Each Nullable date
' or Boolean has a companion Specified flag that decides whether its element is written.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Xml.Serialization


''' <summary>
''' XmlType gives no TypeName, so the XML type name is the class name itself, and an incoming
''' xsi:type must match Sales_Rep_WIN__c in the enterprise sObject namespace to bind here.
''' Serializable allows the private fields to be copied by runtime serialization.
''' DebuggerStepThrough makes the debugger step over these one-line accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0")>  _
<System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Rep_WIN__c
    Inherits sObject
    
    ''' <summary>
    ''' Every QueryResult field starts as Nothing and stays so unless the incoming XML carried that
    ''' element or a caller assigns it; no accessor creates an empty result on demand.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' String columns have no Specified flag, so a Nothing value here cannot be told apart from an
    ''' element that arrived with xsi:nil.
    ''' </summary>
    Private company__cField As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private country1__cField As String
    
    ''' <summary>
    ''' createdByField and createdByIdField are stored separately, and neither setter touches the
    ''' other, so a caller that changes one must keep the pair consistent itself.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing here means either "not sent" or "sent as nil"; createdDateFieldSpecified is what
    ''' tells the two apart when serializing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False, so a freshly built object omits CreatedDate from its XML even after a
    ''' date is assigned, until this flag is set True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private firstname__cField As String
    
    Private historiesField As QueryResult
    
    ''' <summary>
    ''' Three states are possible: Nothing, True or False; isDeletedFieldSpecified still controls
    ''' whether any of them is written.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with a date-only wire format on its property, so any time of day held here is lost in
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
    
    ''' <summary>
    ''' Holds the leads__r relationship rows exactly as deserialized; paging or fetching more rows
    ''' is not done in this class.
    ''' </summary>
    Private leads__rField As QueryResult
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private messeberichte__rField As QueryResult
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' The owner object is typed as Name rather than User, and, like the other relationship fields,
    ''' is not kept in step with ownerIdField.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    Private representation__cField As String
    
    Private sales_Rep_Countrys__cField As String
    
    Private sales_Rep_Email__cField As String
    
    Private sales_Rep_Fax__cField As String
    
    Private sales_Rep_Group__cField As String
    
    Private sales_Rep_Handy__cField As String
    
    Private sales_Rep_Phone__cField As String
    
    Private sales_Rep_Region__cField As String
    
    ''' <summary>
    ''' Same Nullable-plus-flag pattern as the other timestamps; the flag below must be True for the
    ''' value to appear in output.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    Private type_of_Sales_Rep__cField As String
    
    ''' <summary>
    ''' Held as a single nested object rather than a QueryResult, so it maps to one element, not a
    ''' list of rows.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private actual_Campaign__cField As String
    
    ''' <summary>
    ''' Kept separate from actual_Campaign__cField; assigning a Campaign here does not update the
    ''' string column or the reverse.
    ''' </summary>
    Private actual_Campaign__rField As Campaign
    
    Private language1__cField As String
    
    ''' <summary>
    ''' IsNullable:=true means a Nothing value is still written, as an element with xsi:nil="true",
    ''' rather than left out; every reference-typed property in this class behaves this way because
    ''' none has a Specified flag.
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
    
    ''' <summary>
    ''' With no ElementName given, the element name is taken from the property name, so renaming
    ''' this property changes the XML it reads and writes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Company__c() As String
        Get
            Return Me.company__cField
        End Get
        Set
            Me.company__cField = value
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
    Public Property Country1__c() As String
        Get
            Return Me.country1__cField
        End Get
        Set
            Me.country1__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' On the way in, the serializer builds a whole User object from the nested element; the string
    ''' id arrives in its own element under CreatedById.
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
    ''' Written as an xs:dateTime value, unlike LastActivityDate, which keeps only the date.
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
    ''' XmlIgnore keeps the flag itself off the wire; the serializer finds it by the name
    ''' CreatedDate plus Specified and sets it True when the element is read. Example: value set,
    ''' flag False, element omitted; flag True and value Nothing, element written with xsi:nil.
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
    Public Property Firstname__c() As String
        Get
            Return Me.firstname__cField
        End Get
        Set
            Me.firstname__cField = value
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
    ''' Because both Nullable and IsNullable are used, True, False and nil are all expressible once
    ''' IsDeletedSpecified is True.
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
    ''' Must be set True by the caller before IsDeleted is sent; leaving it False drops the element
    ''' whatever the value.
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
    ''' DataType:="date" writes only the yyyy-MM-dd part; a value holding 14:30 comes back after a
    ''' round trip with its time at midnight.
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
    ''' Set True by the serializer only when a LastActivityDate element was present in the input,
    ''' including one sent as nil.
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
    ''' Setting this does not change LastModifiedById; the two properties are independent elements.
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
    ''' Carries the full date and time, and is written only while LastModifiedDateSpecified is True.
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
    ''' Works the same way as the other Specified flags: False omits the element, True writes either
    ''' the value or nil.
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
    ''' Same Nullable-plus-flag handling as the other dateTime columns of this record.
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
    ''' Needed because a Nullable value alone cannot signal "leave this field out" to XmlSerializer.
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
    ''' Same dateTime and Specified handling as LastReferencedDate above.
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
    ''' Defaults to False, so this date is not written unless the caller turns the flag on.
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
    
    ''' <summary>
    ''' The QueryResult is stored as given; nothing here copies or flattens its rows into this
    ''' record.
    ''' </summary>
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
    ''' Like the other relationship results, a missing element leaves this Nothing rather than an
    ''' empty QueryResult.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Messeberichte__r() As QueryResult
        Get
            Return Me.messeberichte__rField
        End Get
        Set
            Me.messeberichte__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as given; no length or content check is made.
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
    ''' The element name is Owner, and its content must match whatever the Name type maps to.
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
    ''' Nothing ties this id to the Owner object; both can be set to different records.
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
    ''' A String column with no Specified flag, so Nothing is sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Representation__c() As String
        Get
            Return Me.representation__cField
        End Get
        Set
            Me.representation__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Countrys__c() As String
        Get
            Return Me.sales_Rep_Countrys__cField
        End Get
        Set
            Me.sales_Rep_Countrys__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and sent as a plain string; no address format is checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Email__c() As String
        Get
            Return Me.sales_Rep_Email__cField
        End Get
        Set
            Me.sales_Rep_Email__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Fax__c() As String
        Get
            Return Me.sales_Rep_Fax__cField
        End Get
        Set
            Me.sales_Rep_Fax__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Group__c() As String
        Get
            Return Me.sales_Rep_Group__cField
        End Get
        Set
            Me.sales_Rep_Group__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the phone and fax properties, kept as free text with no normalisation.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Handy__c() As String
        Get
            Return Me.sales_Rep_Handy__cField
        End Get
        Set
            Me.sales_Rep_Handy__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Phone__c() As String
        Get
            Return Me.sales_Rep_Phone__cField
        End Get
        Set
            Me.sales_Rep_Phone__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep_Region__c() As String
        Get
            Return Me.sales_Rep_Region__cField
        End Get
        Set
            Me.sales_Rep_Region__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while SystemModstampSpecified is True, just like the other dateTime properties.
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
    ''' XmlIgnore plus the matching name prefix is what links this flag to SystemModstamp.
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
    ''' Nil when no element arrived or none was assigned, exactly like every other QueryResult
    ''' property here.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type_of_Sales_Rep__c() As String
        Get
            Return Me.type_of_Sales_Rep__cField
        End Get
        Set
            Me.type_of_Sales_Rep__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A single nested object; a missing element leaves it Nothing.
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
    ''' The lower-case first letter is kept in the element name, and XML names are case-sensitive,
    ''' so this must stay actual_Campaign__c to match the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property actual_Campaign__c() As String
        Get
            Return Me.actual_Campaign__cField
        End Get
        Set
            Me.actual_Campaign__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the related Campaign as a whole object, deserialized from the nested element, while
    ''' actual_Campaign__c holds only a string.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property actual_Campaign__r() As Campaign
        Get
            Return Me.actual_Campaign__rField
        End Get
        Set
            Me.actual_Campaign__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like actual_Campaign__c, the element name keeps this exact casing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property language1__c() As String
        Get
            Return Me.language1__cField
        End Get
        Set
            Me.language1__cField = value
        End Set
    End Property
End Class

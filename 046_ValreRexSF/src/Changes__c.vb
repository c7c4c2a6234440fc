' Carries one Changes__c record as a data object that XmlSerializer maps to elements in the
' sobject enterprise SOAP namespace, with no behavior beyond storing and returning values. Its
' properties are scalar values (strings, nullable dates and doubles), references to related
' objects with separate id strings, and many QueryResult related lists. Every nullable date,
' Boolean and Double has a Specified flag that the serializer reads as the element's presence
' switch, so a caller must set both the flag and the value before serializing. Element names come
' straight from the property names, case included, since no attribute renames them.
Imports System.Xml.Serialization

''' <summary>
''' Every property below is written and read in this namespace. Changing it stops these properties
''' from binding to XML that uses the current one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Changes__c
  Inherits sObject
  
  ''' <summary>
  ''' AccountId__c is a plain string with no format check. An empty string is written as an empty
  ''' element, while Nothing is written as a nil element.
  ''' </summary>
  Private accountId__cField As String
  
  ''' <summary>
  ''' Each QueryResult field holds one related list as a single object reference, left Nothing until
  ''' it is assigned or filled by deserialization. As reference types they have no Specified flag,
  ''' so each one is written on every serialization, as a nil element when Nothing.
  ''' </summary>
  Private activityHistoriesField As QueryResult
  
  Private attachedContentDocumentsField As QueryResult
  
  Private attachedContentNotesField As QueryResult
  
  Private attachmentsField As QueryResult
  
  ''' <summary>
  ''' ChangeDate__c keeps a full date and time because its element has no DataType restriction.
  ''' </summary>
  Private changeDate__cField As System.Nullable(Of Date)
  
  Private changeDate__cFieldSpecified As Boolean
  
  Private combinedAttachmentsField As QueryResult
  
  Private contentDocumentLinksField As QueryResult
  
  ''' <summary>
  ''' CreatedBy is a User object and CreatedById is its id string, stored independently, so filling
  ''' one never fills the other.
  ''' </summary>
  Private createdByField As User
  
  Private createdByIdField As String
  
  Private createdDateField As System.Nullable(Of Date)
  
  Private createdDateFieldSpecified As Boolean
  
  ''' <summary>
  ''' CurrencyIsoCode is a free string. No length or code check is made here.
  ''' </summary>
  Private currencyIsoCodeField As String
  
  Private duplicateRecordItemsField As QueryResult
  
  Private emailsField As QueryResult
  
  Private eventRelationsField As QueryResult
  
  Private eventsField As QueryResult
  
  Private feedSubscriptionsForEntityField As QueryResult
  
  Private historiesField As QueryResult
  
  Private isDeletedField As System.Nullable(Of Boolean)
  
  Private isDeletedFieldSpecified As Boolean
  
  ''' <summary>
  ''' This holds a Date, but its element is declared as an XML date, so only the day part survives a
  ''' round trip.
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
  
  Private nameField As String
  
  Private networkUserHistoryRecentToRecordField As QueryResult
  
  Private notesField As QueryResult
  
  Private notesAndAttachmentsField As QueryResult
  
  Private object__cField As String
  
  Private openActivitiesField As QueryResult
  
  ''' <summary>
  ''' Operation, status and description strings are stored exactly as given. No list of allowed
  ''' values is enforced here, so any string, including an empty one, is accepted.
  ''' </summary>
  Private operation_RendaRa__cField As String
  
  Private operation__cField As String
  
  ''' <summary>
  ''' Owner is typed Name, while CreatedBy and LastModifiedBy are typed User, so code that reads an
  ''' owner cannot treat it as a User.
  ''' </summary>
  Private ownerField As Name
  
  Private ownerIdField As String
  
  Private parentEntitiesField As QueryResult
  
  Private processInstancesField As QueryResult
  
  Private processStepsField As QueryResult
  
  Private recordAssociatedGroupsField As QueryResult
  
  ''' <summary>
  ''' ReferenceID_Link__c and ReferenceId__c are two separate strings, and the class never copies
  ''' one into the other.
  ''' </summary>
  Private referenceID_Link__cField As String
  
  Private referenceId__cField As String
  
  Private status_RendaRa__cField As String
  
  Private status_SAP__cField As String
  
  Private status__cField As String
  
  Private subsidiary_number__cField As String
  
  Private systemModstampField As System.Nullable(Of Date)
  
  Private systemModstampFieldSpecified As Boolean
  
  Private tagsField As QueryResult
  
  Private taskRelationsField As QueryResult
  
  Private tasksField As QueryResult
  
  Private topicAssignmentsField As QueryResult
  
  ''' <summary>
  ''' UserRecordAccess is one object, not a QueryResult list. Like the other references, it is
  ''' written as a nil element when Nothing.
  ''' </summary>
  Private userRecordAccessField As UserRecordAccess
  
  ''' <summary>
  ''' UstIdCheckDate__c and its flag work like ChangeDate__c: the value and the flag must both be
  ''' set for the date to be sent.
  ''' </summary>
  Private ustIdCheckDate__cField As System.Nullable(Of Date)
  
  Private ustIdCheckDate__cFieldSpecified As Boolean
  
  ''' <summary>
  ''' These property names begin in lowercase, and XmlSerializer uses each name unchanged as its
  ''' element name. Renaming description__c to Description__c, for example, would change the element
  ''' it reads and writes.
  ''' </summary>
  Private description_RendaRa__cField As String
  
  Private description__cField As String
  
  Private externid__cField As String
  
  ''' <summary>
  ''' The try counts are Double rather than Integer, so a count of 3 is held as 3.0 and written as
  ''' 3. Fractional values are accepted without complaint.
  ''' </summary>
  Private tryCount_RendaRa__cField As System.Nullable(Of Double)
  
  Private tryCount_RendaRa__cFieldSpecified As Boolean
  
  Private tryCount_SAP__cField As System.Nullable(Of Double)
  
  Private tryCount_SAP__cFieldSpecified As Boolean
  
  Private tryCount__cField As System.Nullable(Of Double)
  
  Private tryCount__cFieldSpecified As Boolean
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property AccountId__c As String
    Get
      Return Me.accountId__cField
    End Get
    Set
      Me.accountId__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ActivityHistories As QueryResult
    Get
      Return Me.activityHistoriesField
    End Get
    Set
      Me.activityHistoriesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property AttachedContentDocuments As QueryResult
    Get
      Return Me.attachedContentDocumentsField
    End Get
    Set
      Me.attachedContentDocumentsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property AttachedContentNotes As QueryResult
    Get
      Return Me.attachedContentNotesField
    End Get
    Set
      Me.attachedContentNotesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Attachments As QueryResult
    Get
      Return Me.attachmentsField
    End Get
    Set
      Me.attachmentsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ChangeDate__c As System.Nullable(Of Date)
    Get
      Return Me.changeDate__cField
    End Get
    Set
      Me.changeDate__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' If this stays False while ChangeDate__c holds a date, no date is sent at all. If it is True
  ''' while ChangeDate__c is Nothing, a nil element is sent. The two can be set in either order
  ''' before serializing.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property ChangeDate__cSpecified As Boolean
    Get
      Return Me.changeDate__cFieldSpecified
    End Get
    Set
      Me.changeDate__cFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CombinedAttachments As QueryResult
    Get
      Return Me.combinedAttachmentsField
    End Get
    Set
      Me.combinedAttachmentsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ContentDocumentLinks As QueryResult
    Get
      Return Me.contentDocumentLinksField
    End Get
    Set
      Me.contentDocumentLinksField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedBy As User
    Get
      Return Me.createdByField
    End Get
    Set
      Me.createdByField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedById As String
    Get
      Return Me.createdByIdField
    End Get
    Set
      Me.createdByIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CreatedDate As System.Nullable(Of Date)
    Get
      Return Me.createdDateField
    End Get
    Set
      Me.createdDateField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property CreatedDateSpecified As Boolean
    Get
      Return Me.createdDateFieldSpecified
    End Get
    Set
      Me.createdDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property CurrencyIsoCode As String
    Get
      Return Me.currencyIsoCodeField
    End Get
    Set
      Me.currencyIsoCodeField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property DuplicateRecordItems As QueryResult
    Get
      Return Me.duplicateRecordItemsField
    End Get
    Set
      Me.duplicateRecordItemsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Emails As QueryResult
    Get
      Return Me.emailsField
    End Get
    Set
      Me.emailsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property EventRelations As QueryResult
    Get
      Return Me.eventRelationsField
    End Get
    Set
      Me.eventRelationsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Events As QueryResult
    Get
      Return Me.eventsField
    End Get
    Set
      Me.eventsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property FeedSubscriptionsForEntity As QueryResult
    Get
      Return Me.feedSubscriptionsForEntityField
    End Get
    Set
      Me.feedSubscriptionsForEntityField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Histories As QueryResult
    Get
      Return Me.historiesField
    End Get
    Set
      Me.historiesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property IsDeleted As System.Nullable(Of Boolean)
    Get
      Return Me.isDeletedField
    End Get
    Set
      Me.isDeletedField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property IsDeletedSpecified As Boolean
    Get
      Return Me.isDeletedFieldSpecified
    End Get
    Set
      Me.isDeletedFieldSpecified = value
    End Set
  End Property
  
  ''' <summary>
  ''' DataType date makes XmlSerializer write the value as an xs:date with year, month and day only.
  ''' Any time of day set on LastActivityDate is dropped on writing, and a value read back has
  ''' midnight as its time.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
  Public Property LastActivityDate As System.Nullable(Of Date)
    Get
      Return Me.lastActivityDateField
    End Get
    Set
      Me.lastActivityDateField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Like every Specified flag here, this starts False on a new object, so LastActivityDate is not
  ''' sent until the flag is set True.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property LastActivityDateSpecified As Boolean
    Get
      Return Me.lastActivityDateFieldSpecified
    End Get
    Set
      Me.lastActivityDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LastModifiedBy As User
    Get
      Return Me.lastModifiedByField
    End Get
    Set
      Me.lastModifiedByField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LastModifiedById As String
    Get
      Return Me.lastModifiedByIdField
    End Get
    Set
      Me.lastModifiedByIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LastModifiedDate As System.Nullable(Of Date)
    Get
      Return Me.lastModifiedDateField
    End Get
    Set
      Me.lastModifiedDateField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property LastModifiedDateSpecified As Boolean
    Get
      Return Me.lastModifiedDateFieldSpecified
    End Get
    Set
      Me.lastModifiedDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LastReferencedDate As System.Nullable(Of Date)
    Get
      Return Me.lastReferencedDateField
    End Get
    Set
      Me.lastReferencedDateField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property LastReferencedDateSpecified As Boolean
    Get
      Return Me.lastReferencedDateFieldSpecified
    End Get
    Set
      Me.lastReferencedDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LastViewedDate As System.Nullable(Of Date)
    Get
      Return Me.lastViewedDateField
    End Get
    Set
      Me.lastViewedDateField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property LastViewedDateSpecified As Boolean
    Get
      Return Me.lastViewedDateFieldSpecified
    End Get
    Set
      Me.lastViewedDateFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property LookedUpFromActivities As QueryResult
    Get
      Return Me.lookedUpFromActivitiesField
    End Get
    Set
      Me.lookedUpFromActivitiesField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Name is a plain string here and is unrelated to the Name type used for Owner.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Name As String
    Get
      Return Me.nameField
    End Get
    Set
      Me.nameField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property NetworkUserHistoryRecentToRecord As QueryResult
    Get
      Return Me.networkUserHistoryRecentToRecordField
    End Get
    Set
      Me.networkUserHistoryRecentToRecordField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Notes As QueryResult
    Get
      Return Me.notesField
    End Get
    Set
      Me.notesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property NotesAndAttachments As QueryResult
    Get
      Return Me.notesAndAttachmentsField
    End Get
    Set
      Me.notesAndAttachmentsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Object__c As String
    Get
      Return Me.object__cField
    End Get
    Set
      Me.object__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property OpenActivities As QueryResult
    Get
      Return Me.openActivitiesField
    End Get
    Set
      Me.openActivitiesField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Operation, status and description each exist as an unsuffixed field and a _RendaRa field,
  ''' and status also has an _SAP field. They are separate strings, and setting one never changes
  ''' the others.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Operation_RendaRa__c As String
    Get
      Return Me.operation_RendaRa__cField
    End Get
    Set
      Me.operation_RendaRa__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Operation__c As String
    Get
      Return Me.operation__cField
    End Get
    Set
      Me.operation__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Owner As Name
    Get
      Return Me.ownerField
    End Get
    Set
      Me.ownerField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property OwnerId As String
    Get
      Return Me.ownerIdField
    End Get
    Set
      Me.ownerIdField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ParentEntities As QueryResult
    Get
      Return Me.parentEntitiesField
    End Get
    Set
      Me.parentEntitiesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ProcessInstances As QueryResult
    Get
      Return Me.processInstancesField
    End Get
    Set
      Me.processInstancesField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ProcessSteps As QueryResult
    Get
      Return Me.processStepsField
    End Get
    Set
      Me.processStepsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property RecordAssociatedGroups As QueryResult
    Get
      Return Me.recordAssociatedGroupsField
    End Get
    Set
      Me.recordAssociatedGroupsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ReferenceID_Link__c As String
    Get
      Return Me.referenceID_Link__cField
    End Get
    Set
      Me.referenceID_Link__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property ReferenceId__c As String
    Get
      Return Me.referenceId__cField
    End Get
    Set
      Me.referenceId__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Status_RendaRa__c As String
    Get
      Return Me.status_RendaRa__cField
    End Get
    Set
      Me.status_RendaRa__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Status_SAP__c As String
    Get
      Return Me.status_SAP__cField
    End Get
    Set
      Me.status_SAP__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Status__c As String
    Get
      Return Me.status__cField
    End Get
    Set
      Me.status__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Subsidiary_number__c As String
    Get
      Return Me.subsidiary_number__cField
    End Get
    Set
      Me.subsidiary_number__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property SystemModstamp As System.Nullable(Of Date)
    Get
      Return Me.systemModstampField
    End Get
    Set
      Me.systemModstampField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property SystemModstampSpecified As Boolean
    Get
      Return Me.systemModstampFieldSpecified
    End Get
    Set
      Me.systemModstampFieldSpecified = value
    End Set
  End Property
  
  ''' <summary>
  ''' Tags is an untyped QueryResult. The ChangesConfiguration__Tag type points at
  ''' ChangesConfiguration__c, not at this type.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Tags As QueryResult
    Get
      Return Me.tagsField
    End Get
    Set
      Me.tagsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property TaskRelations As QueryResult
    Get
      Return Me.taskRelationsField
    End Get
    Set
      Me.taskRelationsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property Tasks As QueryResult
    Get
      Return Me.tasksField
    End Get
    Set
      Me.tasksField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property TopicAssignments As QueryResult
    Get
      Return Me.topicAssignmentsField
    End Get
    Set
      Me.topicAssignmentsField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property UserRecordAccess As UserRecordAccess
    Get
      Return Me.userRecordAccessField
    End Get
    Set
      Me.userRecordAccessField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property UstIdCheckDate__c As System.Nullable(Of Date)
    Get
      Return Me.ustIdCheckDate__cField
    End Get
    Set
      Me.ustIdCheckDate__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' On deserializing, XmlSerializer sets this True only if a UstIdCheckDate__c element was
  ''' present, so False after a read means the element was absent.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property UstIdCheckDate__cSpecified As Boolean
    Get
      Return Me.ustIdCheckDate__cFieldSpecified
    End Get
    Set
      Me.ustIdCheckDate__cFieldSpecified = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property description_RendaRa__c As String
    Get
      Return Me.description_RendaRa__cField
    End Get
    Set
      Me.description_RendaRa__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property description__c As String
    Get
      Return Me.description__cField
    End Get
    Set
      Me.description__cField = value
    End Set
  End Property
  
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property externid__c As String
    Get
      Return Me.externid__cField
    End Get
    Set
      Me.externid__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Because the value is nullable, adding 1 to Nothing gives Nothing, not 1. A counter that was
  ''' never read or set must be given a starting value, such as 0, before an increment can make it
  ''' 1.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property tryCount_RendaRa__c As System.Nullable(Of Double)
    Get
      Return Me.tryCount_RendaRa__cField
    End Get
    Set
      Me.tryCount_RendaRa__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' After changing tryCount_RendaRa__c, set this flag to True, or the new count is left out of
  ''' the request.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property tryCount_RendaRa__cSpecified As Boolean
    Get
      Return Me.tryCount_RendaRa__cFieldSpecified
    End Get
    Set
      Me.tryCount_RendaRa__cFieldSpecified = value
    End Set
  End Property
  
  ''' <summary>
  ''' tryCount_SAP__c is kept apart from the other two counters, so incrementing it leaves
  ''' tryCount_RendaRa__c and tryCount__c untouched.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property tryCount_SAP__c As System.Nullable(Of Double)
    Get
      Return Me.tryCount_SAP__cField
    End Get
    Set
      Me.tryCount_SAP__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Works with tryCount_SAP__c in the same way as the RendaRa flag: when it is False, the SAP
  ''' count is omitted from the XML.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property tryCount_SAP__cSpecified As Boolean
    Get
      Return Me.tryCount_SAP__cFieldSpecified
    End Get
    Set
      Me.tryCount_SAP__cFieldSpecified = value
    End Set
  End Property
  
  ''' <summary>
  ''' tryCount__c has no suffix and is separate from the RendaRa and SAP counters.
  ''' </summary>
  <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
  Public Property tryCount__c As System.Nullable(Of Double)
    Get
      Return Me.tryCount__cField
    End Get
    Set
      Me.tryCount__cField = value
    End Set
  End Property
  
  ''' <summary>
  ''' Reading a record that has no tryCount__c element leaves this False and the value Nothing.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnoreAttribute()>  _
  Public Property tryCount__cSpecified As Boolean
    Get
      Return Me.tryCount__cFieldSpecified
    End Get
    Set
      Me.tryCount__cFieldSpecified = value
    End Set
  End Property
  
End Class

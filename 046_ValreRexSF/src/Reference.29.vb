' Defines XML-serializable data classes for five record kinds, each deriving from sObject and
' mapped to the urn:sobject.enterprise.soap.sforce.com namespace so that XmlSerializer can turn
' them into and out of message XML. Every class is a flat set of private backing fields with
' pass-through properties, and no accessor validates, copies or computes anything. Records point
' at each other through object-typed properties: SalesOfficeGroup__History.Parent holds a
' SalesOfficeGroup__c, ReputationLevelLocalization.Parent holds a ReputationLevel, and many
' members hold nested QueryResult collections. Each value-type member is Nullable and paired with
' a Boolean ...Specified flag, and that flag decides whether the element is written at all, so
' callers must set both the value and its flag.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The attributes carry no runtime logic of their own. XmlType makes XmlSerializer read and write
''' this class's type and, by default, its member elements in the
''' urn:sobject.enterprise.soap.sforce.com namespace, so elements in any other namespace are skipped
''' and their properties keep their defaults. Serializable lets runtime serialization copy the whole
''' field set, including the private Specified flags. DebuggerStepThrough makes the debugger step
''' over every accessor below. DesignerCategory("code") keeps designers from opening the class as a
''' component.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SalesOfficeGroup__c
    Inherits sObject

    ''' <summary>
    ''' Each QueryResult field holds a nested child collection carried inside this record's XML. The
    ''' class never creates one, so all of them start as Nothing. Because their properties are
    ''' marked IsNullable, a field left as Nothing is still written as an element with
    ''' xsi:nil="true" rather than being left out.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' createdByField holds the related User object and createdByIdField its identifier as a
    ''' separate string. The setters never keep them in step, so code that changes one must set the
    ''' other itself, or the two may disagree in the written XML.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Dates and Booleans are Nullable, and each is paired with a ...FieldSpecified flag that
    ''' starts False. The flag, not the value, decides whether XmlSerializer writes the element. A
    ''' freshly built object therefore omits CreatedDate even after a date is assigned, until
    ''' CreatedDateSpecified is set True.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private duplicateRecordItemsField As QueryResult

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private historiesField As QueryResult

    ''' <summary>
    ''' isDeletedField follows the same value-plus-flag pattern. Nothing with the flag True is
    ''' written as a nil element. Nothing, or any value, with the flag False is not written at all.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private nameField As String

    Private networkUserHistoryRecentToRecordField As QueryResult

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    ''' <summary>
    ''' ownerField is typed Name, while ownerIdField keeps the raw identifier string. As with the
    ''' CreatedBy pair, nothing in this class ties the two together.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    ''' <summary>
    ''' These custom string fields have no Specified companion, and nothing in this class omits
    ''' them. A field left as Nothing is written as a nil element because its property is marked
    ''' IsNullable.
    ''' </summary>
    Private sAP_SALES_GRP__cField As String

    Private sAP_VKBUR__cField As String

    Private sales_Rep__cField As String

    ''' <summary>
    ''' sales_Rep__cField stores the related record's identifier as text, and sales_Rep__rField
    ''' stores the related Sales_Rep__c object. The property named Sales_Rep__c returns the string,
    ''' not the object, so code that needs the object must read Sales_Rep__r instead.
    ''' </summary>
    Private sales_Rep__rField As Sales_Rep__c

    ''' <summary>
    ''' This Nullable(Of Boolean) has three written forms. With the flag False, the element is
    ''' omitted. With the flag True and Nothing, it is written as nil. With the flag True and False
    ''' as the value, it is written as an explicit false.
    ''' </summary>
    Private standardSAP_VKBUR__cField As System.Nullable(Of Boolean)

    Private standardSAP_VKBUR__cFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' userRecordAccessField holds a single nested object rather than a QueryResult, so at most one
    ''' such element belongs to each record.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' IsNullable:=true, here and on the other element-mapped properties, makes XmlSerializer write
    ''' Nothing as &lt;AttachedContentDocuments xsi:nil="true"/&gt; and read such an element back as
    ''' Nothing. The accessors only pass the reference through, so the caller and this object share
    ''' the same QueryResult instance, and changes made through either reference are seen by both.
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

    ''' <summary>
    ''' Returns whatever User was last assigned or deserialized. Reading it never fetches or builds
    ''' the related record, so it stays Nothing unless the incoming XML carried a CreatedBy element
    ''' with content.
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
    ''' CreatedDate is written only when CreatedDateSpecified is True. Tracing a date d: with the
    ''' flag False, no element is written. With the flag True and Nothing, &lt;CreatedDate
    ''' xsi:nil="true"/&gt; is written. With the flag True and d assigned, d is written in
    ''' xs:dateTime form.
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
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer recognises the CreatedDate
    ''' and CreatedDateSpecified name pair, checks the flag when writing, and sets it True when it
    ''' reads a CreatedDate element. After deserialization, the flag therefore shows whether the
    ''' element was present.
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
    ''' After deserialization, IsDeleted and its flag give three readings. IsDeletedSpecified False
    ''' means no element arrived. True with Nothing means a nil element arrived. True with a Boolean
    ''' value means an explicit value arrived.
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

    ''' <summary>
    ''' The pairing depends only on names, so renaming LastModifiedDate without renaming this
    ''' property to match turns the flag into an ordinary ignored Boolean. The date would then be
    ''' written whenever it is serialized, regardless of the flag.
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

    ''' <summary>
    ''' Owner holds a Name object independent of OwnerId. Assigning one leaves the other as it was.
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
    ''' The element name comes from the property name, because no ElementName is given. Renaming
    ''' this property renames the XML element, and incoming data under the old name then stops
    ''' binding to it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_SALES_GRP__c() As String
        Get
            Return Me.sAP_SALES_GRP__cField
        End Get
        Set
            Me.sAP_SALES_GRP__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_VKBUR__c() As String
        Get
            Return Me.sAP_VKBUR__cField
        End Get
        Set
            Me.sAP_VKBUR__cField = value
        End Set
    End Property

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
    ''' Sales_Rep__r returns the nested Sales_Rep__c object, which is Nothing unless the XML carried
    ''' that element. It is not derived from the Sales_Rep__c identifier string.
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
    ''' Like the other Nullable(Of Boolean) members, this value reaches the XML only together with
    ''' StandardSAP_VKBUR__cSpecified. Assigning True alone writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StandardSAP_VKBUR__c() As System.Nullable(Of Boolean)
        Get
            Return Me.standardSAP_VKBUR__cField
        End Get
        Set
            Me.standardSAP_VKBUR__cField = value
        End Set
    End Property

    ''' <summary>
    ''' This flag is tied to StandardSAP_VKBUR__c by its name suffix. XmlSerializer sets it True
    ''' when that element is read, including when the element is nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property StandardSAP_VKBUR__cSpecified() As Boolean
        Get
            Return Me.standardSAP_VKBUR__cFieldSpecified
        End Get
        Set
            Me.standardSAP_VKBUR__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' SystemModstamp follows the same date rule as CreatedDate. Assigning a value without setting
    ''' SystemModstampSpecified leaves it out of the written XML.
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
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property

    ''' <summary>
    ''' The property shares its name with its type, UserRecordAccess. Inside this class the name
    ''' refers to whichever one the context requires, so qualify the type when a declaration here
    ''' would be ambiguous.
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
''' Carries a Field string and an OldValue/NewValue pair typed Object, and is linked to a
''' SalesOfficeGroup__c through Parent and ParentId. Only CreatedDate and IsDeleted have Specified
''' flags, so every other member is always written, as nil when Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SalesOfficeGroup__History
    Inherits sObject

    ''' <summary>
    ''' createdByField is typed Name here rather than User as in SalesOfficeGroup__c. The CreatedBy
    ''' element of this class holds whatever shape Name defines.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' fieldField is a plain string with no Specified companion. Nothing is written as a nil Field
    ''' element.
    ''' </summary>
    Private fieldField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' newValueField is typed Object, so XmlSerializer writes it with an xsi:type naming its
    ''' runtime type. Only types the serializer knows, such as built-in primitives or strings, can
    ''' be written without an error.
    ''' </summary>
    Private newValueField As Object

    Private oldValueField As Object

    ''' <summary>
    ''' parentField links back to a whole SalesOfficeGroup__c, and ParentId holds its identifier
    ''' separately. The two are not kept in step.
    ''' </summary>
    Private parentField As SalesOfficeGroup__c

    Private parentIdField As String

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
    ''' When reading, an element with an xsi:type of a built-in schema type becomes the matching
    ''' .NET value. Content the serializer cannot type comes back as XML nodes, so callers should
    ''' test the runtime type before casting.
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
    ''' OldValue follows the same rules as NewValue. Nothing compares the two or checks that they
    ''' share a type, so each may hold a different runtime type or be Nothing independently.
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
    ''' XmlSerializer cannot write circular references. If this Parent's Histories collection leads
    ''' back to this same History object, serialization fails, so keep the object graph acyclic
    ''' before writing it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As SalesOfficeGroup__c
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
End Class

''' <summary>
''' Holds a Points count, a Type string and a Parent/ParentId link, together with the usual audit
''' members. Points, the dates and IsDeleted use the value-plus-Specified pattern. Type, the
''' identifiers and the object links are always written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ReputationPointsRule
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' parentField is typed Name and parentIdField holds the matching identifier. Nothing checks
    ''' that the two refer to the same record.
    ''' </summary>
    Private parentField As Name

    Private parentIdField As String

    ''' <summary>
    ''' pointsField is Nullable(Of Integer), so zero and Nothing are different values. Which of them
    ''' reaches the XML still depends on pointsFieldSpecified.
    ''' </summary>
    Private pointsField As System.Nullable(Of Integer)

    Private pointsFieldSpecified As Boolean

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' typeField is a plain string with no Specified flag, so it is written as nil when Nothing.
    ''' </summary>
    Private typeField As String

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
    Public Property Parent() As Name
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
    ''' Setting Points = 0 with PointsSpecified False writes no element, so a zero cannot be sent
    ''' without the flag. With the flag True, &lt;Points&gt;0&lt;/Points&gt; is written. With the
    ''' flag True and Nothing, a nil element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Points() As System.Nullable(Of Integer)
        Get
            Return Me.pointsField
        End Get
        Set
            Me.pointsField = value
        End Set
    End Property

    ''' <summary>
    ''' When Points is read, XmlSerializer sets this flag True, so it distinguishes a missing Points
    ''' element from a present one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PointsSpecified() As Boolean
        Get
            Return Me.pointsFieldSpecified
        End Get
        Set
            Me.pointsFieldSpecified = value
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

    ''' <summary>
    ''' Type is an ordinary string property here. The element is named Type after the property, with
    ''' no conversion to System.Type.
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
''' Pairs a Language string with a Value string and links them to a ReputationLevel through Parent
''' and ParentId. Unlike the other classes, it has no IsDeleted member, and only the dates carry
''' Specified flags.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ReputationLevelLocalization
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' languageField is stored exactly as given, without any check or normalisation.
    ''' </summary>
    Private languageField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' namespacePrefixField is a plain string that is written as nil when Nothing.
    ''' </summary>
    Private namespacePrefixField As String

    ''' <summary>
    ''' parentField holds a full ReputationLevel object. That object's own Localization collection
    ''' is not updated when this link is set.
    ''' </summary>
    Private parentField As ReputationLevel

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private valueField As String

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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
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
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Parent stores only the reference. Keep ParentId in agreement by hand if both are
    ''' sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ReputationLevel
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
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Within the Set block, the implicit parameter value takes precedence over the
            ' property Value, even though Visual Basic ignores case. This line therefore stores
            ' the incoming argument and does not call the property recursively.
            Me.valueField = value
        End Set
    End Property
End Class

''' <summary>
''' Describes a level with a Label, a LevelNumber and a Threshold, plus CustomBrands and
''' Localization collections and a Parent link of type Name. LevelNumber, Threshold, IsDeleted and
''' the dates depend on their Specified flags to be written.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ReputationLevel
    Inherits sObject

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' customBrandsField starts as Nothing and is written as a nil element until a QueryResult is
    ''' assigned.
    ''' </summary>
    Private customBrandsField As QueryResult

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private labelField As String

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' levelNumberField is Nullable(Of Integer) and is written only when levelNumberFieldSpecified
    ''' is True.
    ''' </summary>
    Private levelNumberField As System.Nullable(Of Integer)

    Private levelNumberFieldSpecified As Boolean

    ''' <summary>
    ''' localizationField is a nested QueryResult. Nothing links its contents to
    ''' ReputationLevelLocalization.Parent, so the two sides are maintained separately.
    ''' </summary>
    Private localizationField As QueryResult

    Private parentField As Name

    Private parentIdField As String

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' thresholdField is Nullable(Of Double) with its own Specified flag, which makes a zero
    ''' threshold and a missing threshold distinguishable.
    ''' </summary>
    Private thresholdField As System.Nullable(Of Double)

    Private thresholdFieldSpecified As Boolean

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
    Public Property CustomBrands() As QueryResult
        Get
            Return Me.customBrandsField
        End Get
        Set
            Me.customBrandsField = value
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Label() As String
        Get
            Return Me.labelField
        End Get
        Set
            Me.labelField = value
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
    ''' LevelNumber behaves like Points: assigning a value without setting LevelNumberSpecified True
    ''' leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LevelNumber() As System.Nullable(Of Integer)
        Get
            Return Me.levelNumberField
        End Get
        Set
            Me.levelNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LevelNumberSpecified() As Boolean
        Get
            Return Me.levelNumberFieldSpecified
        End Get
        Set
            Me.levelNumberFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Localization returns the stored QueryResult reference unchanged, or Nothing if none arrived.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Localization() As QueryResult
        Get
            Return Me.localizationField
        End Get
        Set
            Me.localizationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As Name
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
    ''' With ThresholdSpecified True, a value such as 0.5 is written as
    ''' &lt;Threshold&gt;0.5&lt;/Threshold&gt; in invariant xs:double form. Special values use the
    ''' schema spellings NaN and INF.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Threshold() As System.Nullable(Of Double)
        Get
            Return Me.thresholdField
        End Get
        Set
            Me.thresholdField = value
        End Set
    End Property

    ''' <summary>
    ''' ThresholdSpecified is the last flag in the chain. Like the others, it is matched by name and
    ''' set True whenever a Threshold element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ThresholdSpecified() As Boolean
        Get
            Return Me.thresholdFieldSpecified
        End Get
        Set
            Me.thresholdFieldSpecified = value
        End Set
    End Property
End Class

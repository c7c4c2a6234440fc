' Holds one record of the installed_product_history__c object as a plain data carrier that
' XmlSerializer reads from and writes to SOAP messages in the enterprise sobject namespace. Each
' property's getter and setter only read or assign its private backing field, with no validation,
' events or links between members. Value-type fields are paired with a Boolean Specified flag, and
' the serializer checks that flag to decide whether the element is written at all. Lookups appear
' twice, as an Id string and as a nested related object, and the two are kept separately.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The XmlType namespace places every element of this type in the enterprise sobject namespace, so
''' the serializer will only read elements in that namespace into these properties. Serializable
''' also allows .NET binary serialization of the field values. DebuggerStepThrough makes the
''' debugger step over these accessor bodies.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class installed_product_history__c
    Inherits sObject

    ''' <summary>
    ''' Id string of the related account. It is independent of account__rField: setting one never
    ''' fills or clears the other, so a caller that needs both must set both.
    ''' </summary>
    Private account__cField As String

    ''' <summary>
    ''' Related account as a nested object, used when a query returns the parent's fields inline
    ''' rather than only its Id.
    ''' </summary>
    Private account__rField As Account

    ''' <summary>
    ''' The QueryResult fields from here on hold child-relationship rows returned with the record.
    ''' They stay Nothing unless the response included that relationship, because nothing in this
    ''' class creates them.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' Server timestamp with time of day. Its Specified flag below decides whether it is sent.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    ''' <summary>
    ''' False by default, so a freshly constructed record omits CreatedDate from outgoing XML until
    ''' this is set to True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    Private description__cField As String

    Private duplicateRecordItemsField As QueryResult

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private historiesField As QueryResult

    ''' <summary>
    ''' Calendar date only. See InstallDate__c for how the time of day is dropped.
    ''' </summary>
    Private installDate__cField As System.Nullable(Of Date)

    Private installDate__cFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastActivityDateField As System.Nullable(Of Date)

    Private lastActivityDateFieldSpecified As Boolean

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

    Private parentEntitiesField As QueryResult

    ''' <summary>
    ''' Nullable Double, so "no price" (Nothing) is distinct from a price of zero.
    ''' </summary>
    Private price__cField As System.Nullable(Of Double)

    Private price__cFieldSpecified As Boolean

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private recordAssociatedGroupsField As QueryResult

    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' Nested access information for the current user. Like the other related objects, it is only
    ''' populated when the response supplies it.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private wOOD_number__cField As String

    Private acceptance_date__cField As System.Nullable(Of Date)

    Private acceptance_date__cFieldSpecified As Boolean

    Private cancel_date__cField As System.Nullable(Of Date)

    Private cancel_date__cFieldSpecified As Boolean

    Private delivery_date__cField As System.Nullable(Of Date)

    Private delivery_date__cFieldSpecified As Boolean

    Private extern_Id__cField As String

    Private installation_attribute__cField As String

    ''' <summary>
    ''' Id string of the parent installed product. It is not synchronised with
    ''' installed_product__rField.
    ''' </summary>
    Private installed_product__cField As String

    ''' <summary>
    ''' Parent installed product as a nested object. Its type has the same name as the property that
    ''' holds the parent's Id.
    ''' </summary>
    Private installed_product__rField As installed_product__c

    Private invoice_date__cField As System.Nullable(Of Date)

    Private invoice_date__cFieldSpecified As Boolean

    Private order_confirmation_date__cField As System.Nullable(Of Date)

    Private order_confirmation_date__cFieldSpecified As Boolean

    Private order_number__cField As String

    Private sale_date__cField As System.Nullable(Of Date)

    Private sale_date__cFieldSpecified As Boolean

    ''' <summary>
    ''' With IsNullable true, a Nothing value is still written as an element marked xsi:nil rather
    ''' than left out. Every property in this class uses this setting.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account__c() As String
        Get
            Return Me.account__cField
        End Get
        Set
            ' Any string is accepted as is, including Nothing and empty text. No format or length
            ' check is made here.
            Me.account__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized as a child element containing the Account's own properties, so its whole object
    ''' graph goes into the message when set.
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

    ''' <summary>
    ''' Element name defaults to the property name because no ElementName is given, so renaming a
    ''' property changes the name on the wire.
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
    ''' No DataType is set, so this is written as a full xs:dateTime including the time of day,
    ''' unlike the date-only fields marked DataType date.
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
    ''' XmlIgnore keeps this flag out of the XML. XmlSerializer treats a member named X plus
    ''' Specified as the switch for X: when False, X is omitted entirely, and when an incoming
    ''' message contains the element, the flag is set to True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Changing the flag never alters CreatedDate. A value of Nothing with the flag True
            ' produces an xsi:nil element, while the flag False produces no element.
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string with no check against any list of codes.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Description__c() As String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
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
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType date writes only the calendar day. A value holding 14:30 on some day is sent as
    ''' that day alone and comes back at midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property InstallDate__c() As System.Nullable(Of Date)
        Get
            Return Me.installDate__cField
        End Get
        Set
            ' Assigning a date leaves InstallDate__cSpecified unchanged. Callers must also set
            ' that flag to True, or the value is silently not sent.
            Me.installDate__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Same Specified pattern as CreatedDateSpecified. After deserialization it tells whether the
    ''' element was present in the message.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property InstallDate__cSpecified() As Boolean
        Get
            Return Me.installDate__cFieldSpecified
        End Get
        Set
            Me.installDate__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable Boolean: Nothing, False and True are three distinct states, and the Specified flag
    ''' below adds a fourth: absent.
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
    ''' Date-only like InstallDate__c, so any time part is dropped on serialization.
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

    ''' <summary>
    ''' Full timestamp; only sent when LastModifiedDateSpecified is True.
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
    ''' Written as an xs:double. Fractional amounts can carry binary rounding, for example 0.1 is
    ''' not stored exactly.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Price__c() As System.Nullable(Of Double)
        Get
            Return Me.price__cField
        End Get
        Set
            Me.price__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for Price__c to be sent. Setting Price__c to 0 with this flag False sends no
    ''' price at all.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Price__cSpecified() As Boolean
        Get
            Return Me.price__cFieldSpecified
        End Get
        Set
            Me.price__cFieldSpecified = value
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
    ''' Full timestamp, controlled by SystemModstampSpecified like the other dateTime fields.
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
    ''' Property and type share one name. Inside the class, the As clause names the type and
    ''' Me.userRecordAccessField holds the value.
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
    ''' The element name keeps the property's exact casing, because the serializer matches element
    ''' names with case sensitivity.
    ''' </summary>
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
    ''' Lower-case property names are kept as they are, since they are the element names expected in
    ''' the message. Date-only serialization applies.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property acceptance_date__c() As System.Nullable(Of Date)
        Get
            Return Me.acceptance_date__cField
        End Get
        Set
            Me.acceptance_date__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Same Specified pattern. Leaving it False omits the acceptance date even when a value is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property acceptance_date__cSpecified() As Boolean
        Get
            Return Me.acceptance_date__cFieldSpecified
        End Get
        Set
            Me.acceptance_date__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only. Nothing with its flag True sends an explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property cancel_date__c() As System.Nullable(Of Date)
        Get
            Return Me.cancel_date__cField
        End Get
        Set
            Me.cancel_date__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property cancel_date__cSpecified() As Boolean
        Get
            Return Me.cancel_date__cFieldSpecified
        End Get
        Set
            Me.cancel_date__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only. Any time of day is lost on the round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property delivery_date__c() As System.Nullable(Of Date)
        Get
            Return Me.delivery_date__cField
        End Get
        Set
            Me.delivery_date__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property delivery_date__cSpecified() As Boolean
        Get
            Return Me.delivery_date__cFieldSpecified
        End Get
        Set
            Me.delivery_date__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Free-form string; this class does not enforce uniqueness or a format.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installation_attribute__c() As String
        Get
            Return Me.installation_attribute__cField
        End Get
        Set
            Me.installation_attribute__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the parent's Id as text. The nested object is in installed_product__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_product__c() As String
        Get
            Return Me.installed_product__cField
        End Get
        Set
            Me.installed_product__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning this does not update installed_product__c, so the Id string and the nested object
    ''' can disagree if only one is changed.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property installed_product__r() As installed_product__c
        Get
            Return Me.installed_product__rField
        End Get
        Set
            Me.installed_product__rField = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only, paired with invoice_date__cSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property invoice_date__c() As System.Nullable(Of Date)
        Get
            Return Me.invoice_date__cField
        End Get
        Set
            Me.invoice_date__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property invoice_date__cSpecified() As Boolean
        Get
            Return Me.invoice_date__cFieldSpecified
        End Get
        Set
            Me.invoice_date__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only. Its flag must be True for it to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property order_confirmation_date__c() As System.Nullable(Of Date)
        Get
            Return Me.order_confirmation_date__cField
        End Get
        Set
            Me.order_confirmation_date__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property order_confirmation_date__cSpecified() As Boolean
        Get
            Return Me.order_confirmation_date__cFieldSpecified
        End Get
        Set
            Me.order_confirmation_date__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' String order number with no check on its content.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property order_number__c() As String
        Get
            Return Me.order_number__cField
        End Get
        Set
            Me.order_number__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only like the other custom date fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property sale_date__c() As System.Nullable(Of Date)
        Get
            Return Me.sale_date__cField
        End Get
        Set
            Me.sale_date__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Last Specified flag. As with the others, the serializer sets it to True on read when the
    ''' element is present, and leaves it False otherwise.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property sale_date__cSpecified() As Boolean
        Get
            Return Me.sale_date__cFieldSpecified
        End Get
        Set
            Me.sale_date__cFieldSpecified = value
        End Set
    End Property
End Class

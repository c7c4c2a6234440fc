' Defines two serializable record classes, related_ServiceteamProducts__c and Product2, that
' XmlSerializer maps to and from elements of the enterprise sObject XML namespace; both extend
' sObject. Each public property is a plain getter and setter over one private field, with no
' validation, defaulting or cross-field logic, so an instance holds only what deserialization or
' the caller put into it. The members fall into four groups: plain strings, Nullable value fields
' paired with an XmlIgnore'd Specified flag, id strings paired with a typed related object, and
' QueryResult members for related record sets. The two classes refer to each other:
' related_ServiceteamProducts__c holds a Product2 through Produkt__r, and Product2 exposes
' related_Serviceteams__r as a QueryResult.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class related_ServiceteamProducts__c
    Inherits sObject

    ''' <summary>
    ''' No constructor is declared here, and the base class cannot reach these private fields, so
    ''' this and every other reference field starts as Nothing. It is filled only when the caller
    ''' assigns it or when XmlSerializer finds an AttachedContentDocuments element in the input.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    ''' <summary>
    ''' Like every QueryResult member, Attachments has no companion Specified flag. After
    ''' deserialization, an absent element and an element marked xsi:nil both leave this field
    ''' Nothing, and the two cases cannot be told apart afterwards.
    ''' </summary>
    Private attachmentsField As QueryResult

    ''' <summary>
    ''' The class-level XmlTypeAttribute places this element and its siblings in the enterprise
    ''' sObject namespace. An input element with the same local name in another namespace does not
    ''' bind here, and the field stays Nothing.
    ''' </summary>
    Private combinedAttachmentsField As QueryResult

    ''' <summary>
    ''' The property is declared with IsNullable:=True, so a Nothing here is still written as a
    ''' ContentDocumentLinks element carrying xsi:nil="true" rather than being left out. An unset
    ''' relationship therefore still appears in the output XML.
    ''' </summary>
    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' Holds the creator as a User object, separate from createdByIdField. Neither setter touches
    ''' the other field, so the object and the id string can disagree if a caller changes only one
    ''' of them.
    ''' </summary>
    Private createdByField As User

    ''' <summary>
    ''' The setter accepts any string, including Nothing, with no format or length check. A
    ''' malformed id is caught, if at all, only by whatever receives the serialized XML.
    ''' </summary>
    Private createdByIdField As String

    ''' <summary>
    ''' Nullable(Of Date) lets the class hold "no date" as Nothing instead of a sentinel such as
    ''' Date.MinValue; the field's default is Nothing.
    ''' </summary>
    Private createdDateField As Nullable(Of Date)

    ''' <summary>
    ''' XmlSerializer pairs this flag with CreatedDate through the Specified name suffix. On output,
    ''' the CreatedDate element is written only while the flag is True; on input, the serializer
    ''' sets it True when the element is present. Example: assigning CreatedDate a date but leaving
    ''' this flag False produces XML with no CreatedDate element at all.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as a free string; nothing in this class checks it against a list of currency codes, or
    ''' checks its length or case.
    ''' </summary>
    Private currencyIsoCodeField As String

    ''' <summary>
    ''' The XML element name comes from the property name DuplicateRecordItems, because
    ''' XmlElementAttribute gives no ElementName. Renaming the property changes the element the
    ''' serializer reads and writes, and it would then no longer match the service's payloads.
    ''' </summary>
    Private duplicateRecordItemsField As QueryResult

    Private emailsField As QueryResult

    ''' <summary>
    ''' XML names are case-sensitive. An input element spelled eventRelations instead of
    ''' EventRelations would not bind to this member, and the field would remain Nothing.
    ''' </summary>
    Private eventRelationsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    ''' <summary>
    ''' On deserialization, XmlSerializer skips elements that match no property instead of failing.
    ''' Related sets that this class does not declare are dropped, while declared ones such as
    ''' Histories are kept.
    ''' </summary>
    Private historiesField As QueryResult

    ''' <summary>
    ''' Three-state value: Nothing, True or False. Combined with IsDeletedSpecified this gives six
    ''' combinations, and only those with the flag True put an IsDeleted element, possibly marked
    ''' nil, into the output.
    ''' </summary>
    Private isDeletedField As Nullable(Of Boolean)

    ''' <summary>
    ''' Defaults to False, so a newly built instance serializes without an IsDeleted element until
    ''' the caller sets IsDeletedSpecified to True. An instance read from XML has it True only when
    ''' IsDeleted appeared in the input.
    ''' </summary>
    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Same object-and-id split as createdByField: this User and lastModifiedByIdField are stored
    ''' separately, and this class never reconciles them.
    ''' </summary>
    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    ''' <summary>
    ''' Example of the flag pairing: input whose LastModifiedDate element is marked nil leaves this
    ''' field Nothing and lastModifiedDateFieldSpecified True. Input with no such element leaves
    ''' both at their defaults, Nothing and False.
    ''' </summary>
    Private lastModifiedDateField As Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    ''' <summary>
    ''' A plain string with no emptiness or length check; the serializer writes it under the element
    ''' name Name.
    ''' </summary>
    Private nameField As String

    Private networkUserHistoryRecentToRecordField As QueryResult

    Private notesField As QueryResult

    ''' <summary>
    ''' NotesAndAttachments is a field separate from notesField and attachmentsField. Filling one of
    ''' the three does not populate the others, and the serializer treats each as its own element.
    ''' </summary>
    Private notesAndAttachmentsField As QueryResult

    ''' <summary>
    ''' Owner is declared with the type Name, not User as CreatedBy and LastModifiedBy are, so code
    ''' reading it cannot rely on User members. ownerIdField is a separate string that this class
    ''' never keeps in step with it.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    ''' <summary>
    ''' Id string of the linked Product2 record; its partner produkt__rField holds the Product2
    ''' object. The two setters are unrelated, so a caller changing the link must update this id
    ''' itself.
    ''' </summary>
    Private produkt__cField As String

    ''' <summary>
    ''' When present in the input, this is deserialized as a full Product2 with its own QueryResult
    ''' members. The object graph can therefore nest, for example a Product2 here carrying its own
    ''' related_Serviceteams__r.
    ''' </summary>
    Private produkt__rField As Product2

    Private recordAssociatedGroupsField As QueryResult

    ''' <summary>
    ''' SystemModstamp follows the same Nullable-plus-flag scheme as CreatedDate and
    ''' LastModifiedDate. In all three, the setter stores only the date and leaves the flag to the
    ''' caller.
    ''' </summary>
    Private systemModstampField As Nullable(Of Date)

    ''' <summary>
    ''' Its property is marked XmlIgnore, so the flag never appears as an element itself; it only
    ''' decides whether SystemModstamp is written.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The class-level Serializable attribute lets field-based formatters copy private fields like
    ''' this one by name. Renaming a field changes that serialized form, even though the XML, which
    ''' follows property names, stays the same.
    ''' </summary>
    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private topicAssignmentsField As QueryResult

    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' Id half of the link to a Serviceteam__c record; related_Serviceteam__rField holds the object
    ''' half. Setting one leaves the other as it was.
    ''' </summary>
    Private related_Serviceteam__cField As String

    Private related_Serviceteam__rField As Serviceteam__c

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property AttachedContentDocuments() As QueryResult
        Get
            ' Every getter in this class returns its field exactly as stored, with no lazy loading
            ' or default substitution, so reading an unset member yields Nothing.
            ' DebuggerStepThrough on the class makes the debugger step over these accessors.
            Return Me.attachedContentDocumentsField
        End Get
        Set(ByVal value As QueryResult)
            ' Every setter stores the incoming value directly, Nothing included, without checking
            ' it and without raising any change notification.
            Me.attachedContentDocumentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set(ByVal value As QueryResult)
            Me.attachedContentNotesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.attachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.combinedAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set(ByVal value As QueryResult)
            Me.contentDocumentLinksField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedDate() As Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Storing a date here leaves CreatedDateSpecified unchanged. A caller building a
            ' record to send must also set that flag to True, otherwise the date is not written to
            ' the XML.
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            ' XmlIgnore keeps this flag from becoming an element of its own; the serializer still
            ' consults it by name when deciding whether to write CreatedDate.
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(ByVal value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set(ByVal value As QueryResult)
            Me.duplicateRecordItemsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set(ByVal value As QueryResult)
            Me.emailsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set(ByVal value As QueryResult)
            Me.eventRelationsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.historiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsDeleted() As Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Assigning Nothing while IsDeletedSpecified is True makes the serializer write an
            ' IsDeleted element marked xsi:nil, because the property is declared IsNullable.
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedDate() As Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set(ByVal value As QueryResult)
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set(ByVal value As QueryResult)
            Me.notesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.notesAndAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set(ByVal value As Name)
            Me.ownerField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.parentEntitiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set(ByVal value As QueryResult)
            Me.processInstancesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set(ByVal value As QueryResult)
            Me.processStepsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Produkt__c() As String
        Get
            Return Me.produkt__cField
        End Get
        Set(ByVal value As String)
            ' Assigning an id here does not clear or reload Produkt__r, so the previously attached
            ' Product2 object remains after the id changes.
            Me.produkt__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Produkt__r() As Product2
        Get
            Return Me.produkt__rField
        End Get
        Set(ByVal value As Product2)
            ' Likewise, storing a Product2 here leaves Produkt__c untouched. Code that reads the
            ' id after setting only the object sees whatever id was there before.
            Me.produkt__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set(ByVal value As QueryResult)
            Me.recordAssociatedGroupsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SystemModstamp() As Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set(ByVal value As QueryResult)
            Me.tagsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set(ByVal value As QueryResult)
            Me.taskRelationsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.topicAssignmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(ByVal value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property related_Serviceteam__c() As String
        Get
            Return Me.related_Serviceteam__cField
        End Get
        Set(ByVal value As String)
            Me.related_Serviceteam__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property related_Serviceteam__r() As Serviceteam__c
        Get
            Return Me.related_Serviceteam__rField
        End Get
        Set(ByVal value As Serviceteam__c)
            Me.related_Serviceteam__rField = value
        End Set
    End Property
End Class


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Product2
    Inherits sObject

    ''' <summary>
    ''' Product2 declares its own private copies of fields that also appear in the class above, such
    ''' as the attachment sets and audit fields. They are separate members, so nothing is shared
    ''' between the two types beyond their common sObject base.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    ''' <summary>
    ''' Assets, ActivityHistories, Events and Tasks exist on Product2 but not on the class above.
    ''' Code handling both types must not assume they expose the same related-record members.
    ''' </summary>
    Private assetsField As QueryResult

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private combinedAttachmentsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private currencyIsoCodeField As String

    ''' <summary>
    ''' Description is a free string. The serializer escapes markup characters in it, so text
    ''' containing &lt; or &amp; round-trips without manual encoding.
    ''' </summary>
    Private descriptionField As String

    ''' <summary>
    ''' Stored as a string, not as a Uri, so nothing here parses or validates the address it holds.
    ''' </summary>
    Private displayUrlField As String

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private externalDataSourceIdField As String

    ''' <summary>
    ''' ExternalId and ExternalDataSourceId are independent strings; nothing requires one to be set
    ''' when the other is.
    ''' </summary>
    Private externalIdField As String

    Private familyField As String

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private historiesField As QueryResult

    ''' <summary>
    ''' IsActive can be Nothing, True or False. With IsActiveSpecified True, a Nothing is written as
    ''' a nil element, which the output distinguishes from an element holding False.
    ''' </summary>
    Private isActiveField As Nullable(Of Boolean)

    Private isActiveFieldSpecified As Boolean

    Private isDeletedField As Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' LastReferencedDate and LastViewedDate each have their own Specified flag; setting one flag
    ''' does not set the other.
    ''' </summary>
    Private lastReferencedDateField As Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    Private leads__rField As QueryResult

    Private lookedUpFromActivitiesField As QueryResult

    ''' <summary>
    ''' Messeberichte1__r through Messeberichte5__r, plus Messeberichte__r, are six distinct
    ''' QueryResult fields, each bound to its own element name. Filling one does not fill or merge
    ''' into the others.
    ''' </summary>
    Private messeberichte1__rField As QueryResult

    Private messeberichte2__rField As QueryResult

    Private messeberichte3__rField As QueryResult

    Private messeberichte4__rField As QueryResult

    Private messeberichte5__rField As QueryResult

    Private messeberichte__rField As QueryResult

    ''' <summary>
    ''' Product2 holds Name and product_name_german__c as two independent strings; nothing here
    ''' derives one from the other.
    ''' </summary>
    Private nameField As String

    Private networkUserHistoryRecentToRecordField As QueryResult

    Private notesField As QueryResult

    Private notesAndAttachmentsField As QueryResult

    Private openActivitiesField As QueryResult

    Private parentEntitiesField As QueryResult

    ''' <summary>
    ''' Holds only a string; the class neither loads nor checks whatever it refers to.
    ''' </summary>
    Private picture_Product__cField As String

    Private pricebookEntriesField As QueryResult

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    ''' <summary>
    ''' ProductCode, StockKeepingUnit and extern_Productnumber__c are three separate strings. No
    ''' member here enforces uniqueness or keeps them consistent with each other.
    ''' </summary>
    Private productCodeField As String

    ''' <summary>
    ''' The three product level strings are stored independently. The class does not require level 2
    ''' to be filled only when level 1 is, nor any other ordering among them.
    ''' </summary>
    Private product_level_1__cField As String

    Private product_level_2__cField As String

    Private product_level_3__cField As String

    ''' <summary>
    ''' A plain string, so no unit conversion or validation takes place here.
    ''' </summary>
    Private quantityUnitOfMeasureField As String

    Private stockKeepingUnitField As String

    ''' <summary>
    ''' Id string for the linked Subsidiary__c; the object sits in subsidiary__rField. The two are
    ''' set separately, the same id-and-object split as Produkt__c and Produkt__r in the class
    ''' above.
    ''' </summary>
    Private subsidiary__cField As String

    Private subsidiary__rField As Subsidiary__c

    Private systemModstampField As Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    ''' <summary>
    ''' Trade_show_Reports__r is another QueryResult, separate from the Messeberichte members, and
    ''' is serialized under its own property name.
    ''' </summary>
    Private trade_show_Reports__rField As QueryResult

    Private userRecordAccessField As UserRecordAccess

    ''' <summary>
    ''' Members whose names begin in lowercase, like this one, keep that case in their element
    ''' names, because the serializer takes names from the properties as written.
    ''' </summary>
    Private extern_Productnumber__cField As String

    Private installed_products__rField As QueryResult

    ''' <summary>
    ''' productHierarchy__c is a single string beside the level and group strings; the class does
    ''' not build it from them.
    ''' </summary>
    Private productHierarchy__cField As String

    Private product_group__cField As String

    Private product_name_german__cField As String

    ''' <summary>
    ''' Bound to the element named exactly quivalente_Produkte__r, as declared; any other spelling
    ''' in the input is skipped and leaves this field Nothing.
    ''' </summary>
    Private quivalente_Produkte__rField As QueryResult

    ''' <summary>
    ''' Reverse side of the link that related_ServiceteamProducts__c holds in Produkt__r. The two
    ''' sides are filled independently, so a graph read from XML does not get back-references set
    ''' automatically.
    ''' </summary>
    Private related_Serviceteams__rField As QueryResult

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ActivityHistories() As QueryResult
        Get
            ' As in the class above, this getter hands back the stored field, so ActivityHistories
            ' on an instance built in code stays Nothing until something assigns it.
            Return Me.activityHistoriesField
        End Get
        Set(ByVal value As QueryResult)
            Me.activityHistoriesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Assets() As QueryResult
        Get
            Return Me.assetsField
        End Get
        Set(ByVal value As QueryResult)
            Me.assetsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.attachedContentDocumentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set(ByVal value As QueryResult)
            Me.attachedContentNotesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.attachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.combinedAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set(ByVal value As QueryResult)
            Me.contentDocumentLinksField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedDate() As Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set(ByVal value As String)
            Me.currencyIsoCodeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property DisplayUrl() As String
        Get
            Return Me.displayUrlField
        End Get
        Set(ByVal value As String)
            Me.displayUrlField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set(ByVal value As QueryResult)
            Me.emailsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set(ByVal value As QueryResult)
            Me.eventRelationsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set(ByVal value As QueryResult)
            Me.eventsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ExternalDataSourceId() As String
        Get
            Return Me.externalDataSourceIdField
        End Get
        Set(ByVal value As String)
            Me.externalDataSourceIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set(ByVal value As String)
            Me.externalIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Family() As String
        Get
            Return Me.familyField
        End Get
        Set(ByVal value As String)
            Me.familyField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.historiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsActive() As Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Writing IsActive leaves IsActiveSpecified as it was. For example, setting IsActive
            ' to False on a new instance and serializing produces no IsActive element, because the
            ' flag is still False.
            Me.isActiveField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isActiveFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsDeleted() As Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedDate() As Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastReferencedDate() As Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.lastReferencedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastViewedDate() As Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.lastViewedDateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Leads__r() As QueryResult
        Get
            Return Me.leads__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.leads__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte1__r() As QueryResult
        Get
            Return Me.messeberichte1__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte1__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte2__r() As QueryResult
        Get
            Return Me.messeberichte2__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte2__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte3__r() As QueryResult
        Get
            Return Me.messeberichte3__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte3__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte4__r() As QueryResult
        Get
            Return Me.messeberichte4__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte4__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte5__r() As QueryResult
        Get
            Return Me.messeberichte5__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte5__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Messeberichte__r() As QueryResult
        Get
            Return Me.messeberichte__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.messeberichte__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set(ByVal value As QueryResult)
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set(ByVal value As QueryResult)
            Me.notesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.notesAndAttachmentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.openActivitiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.parentEntitiesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Picture_Product__c() As String
        Get
            Return Me.picture_Product__cField
        End Get
        Set(ByVal value As String)
            Me.picture_Product__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property PricebookEntries() As QueryResult
        Get
            Return Me.pricebookEntriesField
        End Get
        Set(ByVal value As QueryResult)
            Me.pricebookEntriesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set(ByVal value As QueryResult)
            Me.processInstancesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set(ByVal value As QueryResult)
            Me.processStepsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ProductCode() As String
        Get
            Return Me.productCodeField
        End Get
        Set(ByVal value As String)
            Me.productCodeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Product_level_1__c() As String
        Get
            Return Me.product_level_1__cField
        End Get
        Set(ByVal value As String)
            Me.product_level_1__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Product_level_2__c() As String
        Get
            Return Me.product_level_2__cField
        End Get
        Set(ByVal value As String)
            Me.product_level_2__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Product_level_3__c() As String
        Get
            Return Me.product_level_3__cField
        End Get
        Set(ByVal value As String)
            Me.product_level_3__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property QuantityUnitOfMeasure() As String
        Get
            Return Me.quantityUnitOfMeasureField
        End Get
        Set(ByVal value As String)
            Me.quantityUnitOfMeasureField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property StockKeepingUnit() As String
        Get
            Return Me.stockKeepingUnitField
        End Get
        Set(ByVal value As String)
            Me.stockKeepingUnitField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Subsidiary__c() As String
        Get
            Return Me.subsidiary__cField
        End Get
        Set(ByVal value As String)
            Me.subsidiary__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Subsidiary__r() As Subsidiary__c
        Get
            Return Me.subsidiary__rField
        End Get
        Set(ByVal value As Subsidiary__c)
            ' Assigning a Subsidiary__c object does not update Subsidiary__c, so code reading the
            ' id after setting only the object sees the earlier value.
            Me.subsidiary__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SystemModstamp() As Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set(ByVal value As QueryResult)
            Me.taskRelationsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set(ByVal value As QueryResult)
            Me.tasksField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Trade_show_Reports__r() As QueryResult
        Get
            Return Me.trade_show_Reports__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.trade_show_Reports__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set(ByVal value As UserRecordAccess)
            Me.userRecordAccessField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property extern_Productnumber__c() As String
        Get
            Return Me.extern_Productnumber__cField
        End Get
        Set(ByVal value As String)
            Me.extern_Productnumber__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property installed_products__r() As QueryResult
        Get
            Return Me.installed_products__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.installed_products__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property productHierarchy__c() As String
        Get
            Return Me.productHierarchy__cField
        End Get
        Set(ByVal value As String)
            Me.productHierarchy__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property product_group__c() As String
        Get
            Return Me.product_group__cField
        End Get
        Set(ByVal value As String)
            Me.product_group__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property product_name_german__c() As String
        Get
            Return Me.product_name_german__cField
        End Get
        Set(ByVal value As String)
            Me.product_name_german__cField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property quivalente_Produkte__r() As QueryResult
        Get
            Return Me.quivalente_Produkte__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.quivalente_Produkte__rField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property related_Serviceteams__r() As QueryResult
        Get
            Return Me.related_Serviceteams__rField
        End Get
        Set(ByVal value As QueryResult)
            Me.related_Serviceteams__rField = value
        End Set
    End Property
End Class

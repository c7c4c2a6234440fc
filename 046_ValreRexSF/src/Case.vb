' Holds one case record as a plain XML-serializable object in the
' urn:sobject.enterprise.soap.sforce.com namespace, extending sObject. Every public property is a
' bare get/set over a private backing field, with no validation, defaults or side effects, so a
' new instance has every reference Nothing and every Specified flag False. Related records appear
' twice, as an identifier string and as an object reference, and child collections appear as
' QueryResult values; the class never keeps those pairs in step. Each Nullable value-typed
' property has an XmlIgnore'd companion ...Specified Boolean that XmlSerializer consults when
' writing and sets when reading, so a caller must set both halves to send a value.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' The XmlType namespace puts every element of this type in the enterprise sobject namespace, so a
''' reader expecting another namespace will not match these elements. Serializable also allows
''' runtime serialization of the object graph. DebuggerStepThrough makes the debugger step over the
''' accessors, and DesignerCategory("code") opens the class in code view instead of a designer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class [Case]
    Inherits sObject

    ''' <summary>
    ''' An object reference to the related account, kept apart from accountIdField below. Assigning
    ''' one never updates the other, so a caller that changes the link must set both, or leave the
    ''' one it does not mean to send as Nothing.
    ''' </summary>
    Private accountField As Account

    Private accountIdField As String

    ''' <summary>
    ''' Child-record collections such as this one are stored as QueryResult values that stay Nothing
    ''' until deserialization or a caller fills them. No accessor here loads anything on demand, so
    ''' reading the property only returns what was last assigned.
    ''' </summary>
    Private activityHistoriesField As QueryResult

    ''' <summary>
    ''' Nullable(Of Boolean) lets the field hold a third state, Nothing, besides True and False.
    ''' Whether the value reaches the XML at all is decided by the Specified flag on the next line,
    ''' not by whether a value was set.
    ''' </summary>
    Private additionalTraining__cField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' A Specified flag for XmlSerializer. When it is False, the element for the matching value is
    ''' left out entirely, even if the value holds True. When it is True, the value is written, and
    ''' a Nothing value becomes an xsi:nil element. On reading, the serializer sets the flag to True
    ''' whenever the element is present.
    ''' </summary>
    Private additionalTraining__cFieldSpecified As Boolean

    Private assetField As Asset

    Private assetIdField As String

    Private attachedContentDocumentsField As QueryResult

    Private attachedContentNotesField As QueryResult

    Private attachmentsField As QueryResult

    Private caseCommentsField As QueryResult

    Private caseContactRolesField As QueryResult

    Private caseNumberField As String

    Private caseSolutionsField As QueryResult

    Private casesField As QueryResult

    ''' <summary>
    ''' Holds a calendar date only; the property below serializes it with the xs:date data type, so
    ''' any time of day stored here is dropped on the wire.
    ''' </summary>
    Private closeDate__cField As System.Nullable(Of Date)

    Private closeDate__cFieldSpecified As Boolean

    ''' <summary>
    ''' Unlike closeDate__cField above, this date is written as a full xs:dateTime, so the time of
    ''' day and the DateTimeKind of the stored value both affect the text that is sent.
    ''' </summary>
    Private closedDateField As System.Nullable(Of Date)

    Private closedDateFieldSpecified As Boolean

    Private combinedAttachmentsField As QueryResult

    Private communityField As Community

    Private communityIdField As String

    Private complaintProcessingByPhone__cField As System.Nullable(Of Boolean)

    Private complaintProcessingByPhone__cFieldSpecified As Boolean

    Private contactField As Contact

    Private contactEmailField As String

    Private contactFaxField As String

    Private contactIdField As String

    Private contactMobileField As String

    Private contactPhoneField As String

    Private contentDocumentLinksField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    ''' <summary>
    ''' The audit timestamps (created, last modified, last referenced, last viewed, system modstamp)
    ''' follow the same Nullable-plus-Specified pattern. Filling in the Date alone is not enough to
    ''' put the timestamp into the XML.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private creatorFullPhotoUrlField As String

    Private creatorNameField As String

    Private creatorSmallPhotoUrlField As String

    Private currencyIsoCodeField As String

    Private descriptionField As String

    Private emailMessagesField As QueryResult

    Private emailsField As QueryResult

    Private eventRelationsField As QueryResult

    Private eventsField As QueryResult

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private field_Service__cField As System.Nullable(Of Boolean)

    Private field_Service__cFieldSpecified As Boolean

    Private historiesField As QueryResult

    Private isClosedField As System.Nullable(Of Boolean)

    Private isClosedFieldSpecified As Boolean

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isEscalatedField As System.Nullable(Of Boolean)

    Private isEscalatedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private lastReferencedDateField As System.Nullable(Of Date)

    Private lastReferencedDateFieldSpecified As Boolean

    Private lastViewedDateField As System.Nullable(Of Date)

    Private lastViewedDateFieldSpecified As Boolean

    Private lookedUpFromActivitiesField As QueryResult

    Private networkUserHistoryRecentToRecordField As QueryResult

    Private openActivitiesField As QueryResult

    Private originField As String

    ''' <summary>
    ''' Typed as Name rather than as one concrete record type, so the owner reference can hold
    ''' whatever the Name class represents. It is stored independently of ownerIdField.
    ''' </summary>
    Private ownerField As Name

    Private ownerIdField As String

    ''' <summary>
    ''' A reference to another instance of this same class. Serializing a case also serializes its
    ''' parent, then that parent's parent, and so on, so the chain must end in Nothing;
    ''' XmlSerializer does not detect cycles and throws on a circular reference.
    ''' </summary>
    Private parentField As [Case]

    Private parentEntitiesField As QueryResult

    Private parentIdField As String

    Private postsField As QueryResult

    Private priorityField As String

    Private processInstancesField As QueryResult

    Private processStepsField As QueryResult

    Private product_group__cField As String

    Private product_level_1__cField As String

    Private product_level_2__cField As String

    Private reasonField As String

    Private recordAssociatedGroupsField As QueryResult

    Private recordTypeField As RecordType

    Private recordTypeIdField As String

    Private remote_Service__cField As System.Nullable(Of Boolean)

    Private remote_Service__cFieldSpecified As Boolean

    Private sharesField As QueryResult

    Private solutionsField As QueryResult

    ''' <summary>
    ''' Like ownerField, this is typed as Name and paired with a separate identifier string,
    ''' sourceIdField, which this class never checks against it.
    ''' </summary>
    Private sourceField As Name

    Private sourceIdField As String

    Private statusField As String

    Private subjectField As String

    Private suppliedCompanyField As String

    Private suppliedEmailField As String

    Private suppliedNameField As String

    Private suppliedPhoneField As String

    ''' <summary>
    ''' Another nullable timestamp paired with a Specified flag on the next line, so it reaches the
    ''' XML only when that flag is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private tagsField As QueryResult

    Private taskRelationsField As QueryResult

    Private tasksField As QueryResult

    Private teamMembersField As QueryResult

    Private teamTemplateRecordsField As QueryResult

    Private topicAssignmentsField As QueryResult

    Private typeField As String

    ''' <summary>
    ''' A single nested object rather than a QueryResult collection. Because the element is
    ''' nillable, an unset value is still written as an xsi:nil element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess

    Private userSoftware__cField As System.Nullable(Of Boolean)

    Private userSoftware__cFieldSpecified As Boolean

    ''' <summary>
    ''' The properties from here on use lowercase names. Element names are taken from the property
    ''' names, and XML matching is case-sensitive, so changing the case of these names changes the
    ''' elements they read and write.
    ''' </summary>
    Private control__cField As System.Nullable(Of Boolean)

    Private control__cFieldSpecified As Boolean

    ''' <summary>
    ''' Plain string for the related installed product, the identifier half of a pair whose object
    ''' half is installed_product__rField on the next line.
    ''' </summary>
    Private installed_product__cField As String

    ''' <summary>
    ''' The object half of the installed-product link, typed as the installed_product__c class,
    ''' while the string field above carries the same base name. The two are set independently, and
    ''' neither accessor keeps them consistent.
    ''' </summary>
    Private installed_product__rField As installed_product__c

    ''' <summary>
    ''' A free-text string with no format check here; whatever is assigned is serialized as-is.
    ''' </summary>
    Private serialnumber__cField As String

    ''' <summary>
    ''' IsNullable:=true means a Nothing value is not skipped. XmlSerializer writes an empty element
    ''' with xsi:nil="true", and reading such an element gives back Nothing. This applies to every
    ''' reference-typed property in the class marked this way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Account() As Account
        Get
            Return Me.accountField
        End Get
        Set
            Me.accountField = value
        End Set
    End Property

    ''' <summary>
    ''' Because the element is nillable, an unset AccountId is still sent as an explicit nil element
    ''' instead of being omitted. A receiver that treats nil as "clear this field" would see that,
    ''' so leave the property Nothing only when clearing is intended.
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
    ''' Returns the stored QueryResult or Nothing. Nothing and a QueryResult holding no records are
    ''' two different states on the wire: the first is written as a nil element, the second as a
    ''' populated QueryResult element.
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
    ''' Example: with AdditionalTraining__c = True but AdditionalTraining__cSpecified left False, no
    ''' AdditionalTraining__c element is written. Setting the flag to True writes the True value.
    ''' With the flag True and the value Nothing, an xsi:nil element is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AdditionalTraining__c() As System.Nullable(Of Boolean)
        Get
            Return Me.additionalTraining__cField
        End Get
        Set
            Me.additionalTraining__cField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer recognizes it only through
    ''' the name pattern, the property name followed by Specified, so renaming either half breaks
    ''' the link between them.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AdditionalTraining__cSpecified() As Boolean
        Get
            Return Me.additionalTraining__cFieldSpecified
        End Get
        Set
            Me.additionalTraining__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Same object-versus-identifier split as Account: this holds the related object, AssetId holds
    ''' the identifier, and nothing here reconciles them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Asset() As Asset
        Get
            Return Me.assetField
        End Get
        Set
            Me.assetField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssetId() As String
        Get
            Return Me.assetIdField
        End Get
        Set
            Me.assetIdField = value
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
    Public Property CaseComments() As QueryResult
        Get
            Return Me.caseCommentsField
        End Get
        Set
            Me.caseCommentsField = value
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

    ''' <summary>
    ''' A plain string with no format enforced by the class. Any value assigned, including Nothing,
    ''' is written back out unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseNumber() As String
        Get
            Return Me.caseNumberField
        End Get
        Set
            Me.caseNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CaseSolutions() As QueryResult
        Get
            Return Me.caseSolutionsField
        End Get
        Set
            Me.caseSolutionsField = value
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

    ''' <summary>
    ''' DataType:="date" makes XmlSerializer read and write only the date portion (xs:date). A value
    ''' with a time of day attached round-trips as midnight of the same day. The property keeps the
    ''' Nullable/Specified behavior of the other value-typed properties.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property CloseDate__c() As System.Nullable(Of Date)
        Get
            Return Me.closeDate__cField
        End Get
        Set
            Me.closeDate__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Must be True for CloseDate__c to appear in the XML. On reading, it becomes True whenever the
    ''' element is present, including when the element is nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CloseDate__cSpecified() As Boolean
        Get
            Return Me.closeDate__cFieldSpecified
        End Get
        Set
            Me.closeDate__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' With no DataType override, this is written as xs:dateTime. That is the difference from
    ''' CloseDate__c above, even though both are Nullable(Of Date).
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClosedDate() As System.Nullable(Of Date)
        Get
            Return Me.closedDateField
        End Get
        Set
            Me.closedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls emission of ClosedDate the same way the other Specified flags do. Leaving it False
    ''' is how a caller sends a case without a closed date.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClosedDateSpecified() As Boolean
        Get
            Return Me.closedDateFieldSpecified
        End Get
        Set
            Me.closedDateFieldSpecified = value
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
    Public Property Community() As Community
        Get
            Return Me.communityField
        End Get
        Set
            Me.communityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CommunityId() As String
        Get
            Return Me.communityIdField
        End Get
        Set
            Me.communityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ComplaintProcessingByPhone__c() As System.Nullable(Of Boolean)
        Get
            Return Me.complaintProcessingByPhone__cField
        End Get
        Set
            Me.complaintProcessingByPhone__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ComplaintProcessingByPhone__cSpecified() As Boolean
        Get
            Return Me.complaintProcessingByPhone__cFieldSpecified
        End Get
        Set
            Me.complaintProcessingByPhone__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the related contact object. The flat ContactEmail, ContactFax, ContactMobile and
    ''' ContactPhone strings below are separate fields; this class never copies them from the
    ''' Contact object or into it.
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
    Public Property ContactEmail() As String
        Get
            Return Me.contactEmailField
        End Get
        Set
            Me.contactEmailField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactFax() As String
        Get
            Return Me.contactFaxField
        End Get
        Set
            Me.contactFaxField = value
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
    Public Property ContactMobile() As String
        Get
            Return Me.contactMobileField
        End Get
        Set
            Me.contactMobileField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContactPhone() As String
        Get
            Return Me.contactPhoneField
        End Get
        Set
            Me.contactPhoneField = value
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
    ''' A User object for the creator, stored independently of CreatedById. A reply may fill either
    ''' one without the other.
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
    ''' Reading a response that contains this element sets both the value and CreatedDateSpecified.
    ''' Before serializing the same instance again, a caller that wants to leave the date out must
    ''' clear the flag.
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

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorFullPhotoUrl() As String
        Get
            Return Me.creatorFullPhotoUrlField
        End Get
        Set
            Me.creatorFullPhotoUrlField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorName() As String
        Get
            Return Me.creatorNameField
        End Get
        Set
            Me.creatorNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatorSmallPhotoUrl() As String
        Get
            Return Me.creatorSmallPhotoUrlField
        End Get
        Set
            Me.creatorSmallPhotoUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' A plain string with no validation or normalization; whatever text is assigned is what gets
    ''' serialized.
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EmailMessages() As QueryResult
        Get
            Return Me.emailMessagesField
        End Get
        Set
            Me.emailMessagesField = value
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

    ''' <summary>
    ''' A tri-state flag (True, False or Nothing) that reaches the XML only when
    ''' Field_Service__cSpecified is True, like the other Nullable Booleans.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field_Service__c() As System.Nullable(Of Boolean)
        Get
            Return Me.field_Service__cField
        End Get
        Set
            Me.field_Service__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Field_Service__cSpecified() As Boolean
        Get
            Return Me.field_Service__cFieldSpecified
        End Get
        Set
            Me.field_Service__cFieldSpecified = value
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
    ''' IsClosed is a stored flag only. It is not computed from Status, ClosedDate or any other
    ''' property, so it can disagree with them if callers set them separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsClosed() As System.Nullable(Of Boolean)
        Get
            Return Me.isClosedField
        End Get
        Set
            Me.isClosedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsClosedSpecified() As Boolean
        Get
            Return Me.isClosedFieldSpecified
        End Get
        Set
            Me.isClosedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Behaves like IsClosed: a stored tri-state value, written only when IsDeletedSpecified is
    ''' True.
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
    Public Property IsEscalated() As System.Nullable(Of Boolean)
        Get
            Return Me.isEscalatedField
        End Get
        Set
            Me.isEscalatedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsEscalatedSpecified() As Boolean
        Get
            Return Me.isEscalatedFieldSpecified
        End Get
        Set
            Me.isEscalatedFieldSpecified = value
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
    ''' On a fresh instance both this value and LastModifiedDateSpecified are at their defaults, so
    ''' nothing is sent for it until a caller sets the flag.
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
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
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
    Public Property Origin() As String
        Get
            Return Me.originField
        End Get
        Set
            Me.originField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored Name object as-is. OwnerId is not derived from it, so the two must be
    ''' kept consistent by the caller.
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

    ''' <summary>
    ''' The brackets around Case are needed because Case is a Visual Basic keyword. Assigning a
    ''' parent links the object graph only; ParentId is not updated automatically.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As [Case]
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

    ''' <summary>
    ''' The identifier half of the parent link. Setting it alone leaves Parent untouched, and Parent
    ''' is still written, as nil when it is Nothing.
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
    Public Property Priority() As String
        Get
            Return Me.priorityField
        End Get
        Set
            Me.priorityField = value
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
    Public Property Product_group__c() As String
        Get
            Return Me.product_group__cField
        End Get
        Set
            Me.product_group__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_level_1__c() As String
        Get
            Return Me.product_level_1__cField
        End Get
        Set
            Me.product_level_1__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Product_level_2__c() As String
        Get
            Return Me.product_level_2__cField
        End Get
        Set
            Me.product_level_2__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Reason() As String
        Get
            Return Me.reasonField
        End Get
        Set
            Me.reasonField = value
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
    ''' Holds a RecordType object alongside the separate RecordTypeId string. The class does not
    ''' check that the two refer to the same record.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordType() As RecordType
        Get
            Return Me.recordTypeField
        End Get
        Set
            Me.recordTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordTypeId() As String
        Get
            Return Me.recordTypeIdField
        End Get
        Set
            Me.recordTypeIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Remote_Service__c() As System.Nullable(Of Boolean)
        Get
            Return Me.remote_Service__cField
        End Get
        Set
            Me.remote_Service__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Remote_Service__cSpecified() As Boolean
        Get
            Return Me.remote_Service__cFieldSpecified
        End Get
        Set
            Me.remote_Service__cFieldSpecified = value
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
    Public Property Solutions() As QueryResult
        Get
            Return Me.solutionsField
        End Get
        Set
            Me.solutionsField = value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever Name object was last assigned, with no link to SourceId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Source() As Name
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceId() As String
        Get
            Return Me.sourceIdField
        End Get
        Set
            Me.sourceIdField = value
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
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SuppliedCompany() As String
        Get
            Return Me.suppliedCompanyField
        End Get
        Set
            Me.suppliedCompanyField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SuppliedEmail() As String
        Get
            Return Me.suppliedEmailField
        End Get
        Set
            Me.suppliedEmailField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SuppliedName() As String
        Get
            Return Me.suppliedNameField
        End Get
        Set
            Me.suppliedNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SuppliedPhone() As String
        Get
            Return Me.suppliedPhoneField
        End Get
        Set
            Me.suppliedPhoneField = value
        End Set
    End Property

    ''' <summary>
    ''' A nullable timestamp that is written only when SystemModstampSpecified is True. Instances
    ''' filled from a response carry that flag already set.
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
    Public Property TeamMembers() As QueryResult
        Get
            Return Me.teamMembersField
        End Get
        Set
            Me.teamMembersField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TeamTemplateRecords() As QueryResult
        Get
            Return Me.teamTemplateRecordsField
        End Get
        Set
            Me.teamTemplateRecordsField = value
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
    ''' A property named Type is allowed here because it is a member name, not a type declaration;
    ''' the XML element is named Type as well.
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

    ''' <summary>
    ''' Nillable, so an unset value is written as xsi:nil rather than omitted, just like the
    ''' QueryResult and related-object properties.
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
    Public Property UserSoftware__c() As System.Nullable(Of Boolean)
        Get
            Return Me.userSoftware__cField
        End Get
        Set
            Me.userSoftware__cField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property UserSoftware__cSpecified() As Boolean
        Get
            Return Me.userSoftware__cFieldSpecified
        End Get
        Set
            Me.userSoftware__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The lowercase name is the exact element name used on the wire. Its Specified companion on
    ''' the next property must be True for the value to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property control__c() As System.Nullable(Of Boolean)
        Get
            Return Me.control__cField
        End Get
        Set
            Me.control__cField = value
        End Set
    End Property

    ''' <summary>
    ''' Follows the name-plus-Specified pattern exactly, control__c followed by Specified, which is
    ''' how XmlSerializer pairs it with control__c despite the lowercase start.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property control__cSpecified() As Boolean
        Get
            Return Me.control__cFieldSpecified
        End Get
        Set
            Me.control__cFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The identifier string for the installed product. The installed_product__r property below
    ''' carries the related object under a different element name, so the two are serialized as
    ''' separate elements.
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
    ''' The object half of the installed-product link, serialized under the element name
    ''' installed_product__r. The serializer walks into this nested object just as it does for
    ''' Parent or Account.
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
    ''' The last property; like every reference-typed property here, it is written as xsi:nil when
    ''' left Nothing and otherwise sent unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property serialnumber__c() As String
        Get
            Return Me.serialnumber__cField
        End Get
        Set
            Me.serialnumber__cField = value
        End Set
    End Property
End Class

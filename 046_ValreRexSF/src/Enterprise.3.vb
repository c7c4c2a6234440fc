' Defines three record types (an owned content document, a content document and a content asset)
' that XmlSerializer maps to and from XML elements in the sobject enterprise SOAP namespace, each
' extending sObject. The classes only hold data: each property reads or writes one private backing
' field, with no validation and no syncing between related members. Nullable value members are
' paired with an XmlIgnore'd Specified flag that XmlSerializer checks to decide whether the
' element is written. Object and string members are written on every pass, as xsi:nil when
' Nothing. Because the types refer to each other, an object graph built from them can loop back on
' itself.
Imports System.Xml.Serialization

''' <summary>
''' The GeneratedCode, DebuggerStepThrough and DesignerCategory attributes affect only tooling: the
''' debugger steps over these members and designers open the file as code. Serializable lets runtime
''' formatters copy the private fields. XmlType binds the type to the sobject enterprise namespace,
''' and XmlSerializer does not map elements from any other namespace onto it, so that string must
''' match the XML being read.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class OwnedContentDocument
    Inherits sObject

    ''' <summary>
    ''' Holds the related document object when one is set or deserialized. ContentDocumentId is
    ''' stored on its own, and nothing keeps the two in step, so changing one leaves the other as it
    ''' was.
    ''' </summary>
    Private contentDocumentField As ContentDocument

    Private contentDocumentIdField As String

    ''' <summary>
    ''' Nothing means no size is held. Together with contentSizeFieldSpecified this gives three
    ''' outcomes on the wire: the element is omitted, it is written as nil, or it carries a number.
    ''' </summary>
    Private contentSizeField As System.Nullable(Of Integer)

    ''' <summary>
    ''' This flag starts False, so a new instance writes no ContentSize element even after
    ''' ContentSize is assigned, until ContentSizeSpecified is also set True.
    ''' </summary>
    Private contentSizeFieldSpecified As Boolean

    Private contentUrlField As String

    ''' <summary>
    ''' The User object and the createdByIdField string are separate fields. Assigning one never
    ''' fills in or clears the other.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private externalDataSourceNameField As String

    Private externalDataSourceTypeField As String

    Private fileExtensionField As String

    Private fileTypeField As String

    ''' <summary>
    ''' A Nullable Boolean, so Nothing stays distinct from False in memory. Whether either value
    ''' reaches the XML is decided by isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private ownerField As User

    Private ownerIdField As String

    Private titleField As String

    ''' <summary>
    ''' Only runs the sObject constructor. Every field here starts as Nothing and every Specified
    ''' flag as False, so a fresh instance writes none of its Nullable value members, and writes its
    ''' string and object members as nil elements.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' XmlSerializer names the element after the property, so renaming this property changes the
    ''' element name in the XML. IsNullable True makes a Nothing value go out as an empty element
    ''' marked xsi:nil instead of being left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set(ByVal value As ContentDocument)
            Me.contentDocumentField = value
        End Set
    End Property


    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set(ByVal value As String)
            Me.contentDocumentIdField = value
        End Set
    End Property


    ''' <summary>
    ''' Worked case: ContentSize = 2048 with ContentSizeSpecified False writes no element. With the
    ''' flag True it writes a ContentSize element holding 2048. With ContentSize Nothing and the
    ''' flag True it writes a ContentSize element marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentSize() As System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.contentSizeField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer pairs this member with ContentSize because its name is that property's name
    ''' plus "Specified". XmlIgnore keeps the flag itself out of the XML. When reading, the
    ''' serializer sets it True if the element was present, which lets callers tell an absent field
    ''' from one sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ContentSizeSpecified() As Boolean
        Get
            Return Me.contentSizeFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.contentSizeFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentUrl() As String
        Get
            Return Me.contentUrlField
        End Get
        Set(ByVal value As String)
            Me.contentUrlField = value
        End Set
    End Property

    ''' <summary>
    ''' Object members have no Specified flag, so CreatedBy is written on every serialization, as
    ''' nil when Nothing. Assigning a User whose own members lead back to this instance would make
    ''' XmlSerializer stop with a circular reference error.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property


    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property


    ''' <summary>
    ''' Uses the default dateTime mapping, so the time of day survives a round trip.
    ''' ContentDocument.ArchivedDate differs because it is declared as a date.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    ''' <summary>
    ''' This must be set True alongside CreatedDate for the date to be sent. Leaving it False drops
    ''' the element even though the value is held in memory.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ExternalDataSourceName() As String
        Get
            Return Me.externalDataSourceNameField
        End Get
        Set(ByVal value As String)
            Me.externalDataSourceNameField = value
        End Set
    End Property


    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ExternalDataSourceType() As String
        Get
            Return Me.externalDataSourceTypeField
        End Get
        Set(ByVal value As String)
            Me.externalDataSourceTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FileExtension() As String
        Get
            Return Me.fileExtensionField
        End Get
        Set(ByVal value As String)
            Me.fileExtensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FileType() As String
        Get
            Return Me.fileTypeField
        End Get
        Set(ByVal value As String)
            Me.fileTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting IsDeleted to False does not by itself put a false value on the wire.
    ''' IsDeletedSpecified must be True as well, or the element is skipped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore'd companion to IsDeleted. When reading, it becomes True only when an IsDeleted
    ''' element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Each date has its own Specified flag. Setting LastModifiedDateSpecified has no effect on
    ''' CreatedDateSpecified or any other member.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Owner, OwnerId, CreatedBy and LastModifiedBy are four independent slots. The same User
    ''' instance may be placed in several of them, and XmlSerializer then writes a separate copy of
    ''' it under each element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set(ByVal value As User)
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    ''' <summary>
    ''' An empty string is written as an empty Title element, while Nothing produces a nil element.
    ''' The two therefore stay distinguishable in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property
End Class

''' <summary>
''' Follows the same pattern as OwnedContentDocument, with more members: archive, sharing, publish
''' and viewing fields, plus several QueryResult members for related record sets. Its ContentAsset
''' member points to a ContentAsset whose ContentDocument member points back to this type. Filling
''' both directions on the same two instances creates a loop that XmlSerializer cannot write.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class ContentDocument
    Inherits sObject

    Private archivedByIdField As String

    Private archivedDateField As System.Nullable(Of Date)

    Private archivedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Each QueryResult member holds one result object for a set of related records. It stays
    ''' Nothing until assigned or read from XML, and is written as nil in that state.
    ''' </summary>
    Private auditableEntitiesField As QueryResult

    ''' <summary>
    ''' The ContentAsset object and contentAssetIdField are kept apart. Code that switches assets
    ''' needs to update both, because the setters do not touch each other.
    ''' </summary>
    Private contentAssetField As ContentAsset

    Private contentAssetIdField As String

    Private contentDistributionsField As QueryResult

    Private contentDocumentLinksField As QueryResult

    ''' <summary>
    ''' Kept separate from lastModifiedDateField, with its own Specified flag, so the two dates can
    ''' differ and each is sent or omitted on its own.
    ''' </summary>
    Private contentModifiedDateField As System.Nullable(Of Date)

    Private contentModifiedDateFieldSpecified As Boolean

    Private contentSizeField As System.Nullable(Of Integer)

    Private contentSizeFieldSpecified As Boolean

    Private contentVersionsField As QueryResult

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private descriptionField As String

    Private feedSubscriptionsForEntityField As QueryResult

    Private feedsField As QueryResult

    Private fileExtensionField As String

    Private fileTypeField As String

    Private historiesField As QueryResult

    ''' <summary>
    ''' Nothing here ties isArchivedField to archivedDateField or archivedByIdField. Any combination
    ''' of values can be held and serialized.
    ''' </summary>
    Private isArchivedField As System.Nullable(Of Boolean)

    Private isArchivedFieldSpecified As Boolean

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

    ''' <summary>
    ''' A single ContentVersion object, held alongside the contentVersionsField result set and the
    ''' latestPublishedVersionIdField string. All three are stored independently.
    ''' </summary>
    Private latestPublishedVersionField As ContentVersion

    Private latestPublishedVersionIdField As String

    Private ownerField As User

    Private ownerIdField As String

    Private parentEntitiesField As QueryResult

    Private parentIdField As String

    Private publishStatusField As String

    Private sharingOptionField As String

    Private sharingPrivacyField As String

    ''' <summary>
    ''' Like the other nullable dates, this is sent only when systemModstampFieldSpecified is True.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    Private titleField As String

    Private topicAssignmentsField As QueryResult

    ''' <summary>
    ''' Only calls the sObject constructor. All QueryResult, object and string members start as
    ''' Nothing, and all Specified flags start as False.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ArchivedById() As String
        Get
            Return Me.archivedByIdField
        End Get
        Set(ByVal value As String)
            Me.archivedByIdField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType "date" makes XmlSerializer write only year, month and day. Any time of day on the
    ''' assigned value is dropped in the XML and comes back as midnight after reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=True)>
    Public Property ArchivedDate() As System.Nullable(Of Date)
        Get
            Return Me.archivedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.archivedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' ArchivedDate is written only when this flag is True. The date-only formatting applies only
    ''' once the flag lets the element through.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ArchivedDateSpecified() As Boolean
        Get
            Return Me.archivedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.archivedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written as nil when Nothing, because QueryResult members have no Specified flag to suppress
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property AuditableEntities() As QueryResult
        Get
            Return Me.auditableEntitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.auditableEntitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentAsset() As ContentAsset
        Get
            Return Me.contentAssetField
        End Get
        Set(ByVal value As ContentAsset)
            Me.contentAssetField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentAssetId() As String
        Get
            Return Me.contentAssetIdField
        End Get
        Set(ByVal value As String)
            Me.contentAssetIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new QueryResult replaces the reference outright. Nothing is merged with a
    ''' previously held result.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDistributions() As QueryResult
        Get
            Return Me.contentDistributionsField
        End Get
        Set(ByVal value As QueryResult)
            Me.contentDistributionsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set(ByVal value As QueryResult)
            Me.contentDocumentLinksField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.contentModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.contentModifiedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' ContentModifiedDate and LastModifiedDate each have their own flag. Turning this one on does
    ''' not send LastModifiedDate.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ContentModifiedDateSpecified() As Boolean
        Get
            Return Me.contentModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.contentModifiedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentSize() As System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.contentSizeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property ContentSizeSpecified() As Boolean
        Get
            Return Me.contentSizeFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.contentSizeFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' This related set of versions is independent of LatestPublishedVersion. Code reading one
    ''' should not assume the other is filled.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentVersions() As QueryResult
        Get
            Return Me.contentVersionsField
        End Get
        Set(ByVal value As QueryResult)
            Me.contentVersionsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Feeds() As QueryResult
        Get
            Return Me.feedsField
        End Get
        Set(ByVal value As QueryResult)
            Me.feedsField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FileExtension() As String
        Get
            Return Me.fileExtensionField
        End Get
        Set(ByVal value As String)
            Me.fileExtensionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property FileType() As String
        Get
            Return Me.fileTypeField
        End Get
        Set(ByVal value As String)
            Me.fileTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.historiesField = value
        End Set
    End Property

    ''' <summary>
    ''' A Nullable Boolean with its own Specified flag. Setting IsArchived True does not set
    ''' ArchivedDate or ArchivedById, and nothing checks that they agree.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsArchived() As System.Nullable(Of Boolean)
        Get
            Return Me.isArchivedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isArchivedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsArchivedSpecified() As Boolean
        Get
            Return Me.isArchivedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isArchivedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore'd companion to IsDeleted. When False, the IsDeleted element is left out whatever
    ''' the Nullable holds.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' As with each nullable date in this type, the value alone is not enough to send it.
    ''' LastReferencedDateSpecified must also be True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastReferencedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastViewedDateField = value
        End Set
    End Property

    ''' <summary>
    ''' Controls only LastViewedDate. LastReferencedDate keeps its own flag above.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastViewedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Written in full as a nested ContentVersion element whenever set, and as nil when Nothing.
    ''' Its own members are serialized recursively.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LatestPublishedVersion() As ContentVersion
        Get
            Return Me.latestPublishedVersionField
        End Get
        Set(ByVal value As ContentVersion)
            Me.latestPublishedVersionField = value
        End Set
    End Property

    ''' <summary>
    ''' Holds only the identifier string. It is not derived from LatestPublishedVersion, so setting
    ''' the object leaves this as it was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LatestPublishedVersionId() As String
        Get
            Return Me.latestPublishedVersionIdField
        End Get
        Set(ByVal value As String)
            Me.latestPublishedVersionIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Owner() As User
        Get
            Return Me.ownerField
        End Get
        Set(ByVal value As User)
            Me.ownerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set(ByVal value As String)
            Me.ownerIdField = value
        End Set
    End Property

    ''' <summary>
    ''' The parent record set and ParentId are unrelated slots as far as this class is concerned.
    ''' Both are written independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set(ByVal value As QueryResult)
            Me.parentEntitiesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set(ByVal value As String)
            Me.parentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' PublishStatus, SharingOption and SharingPrivacy are plain strings with no validation.
    ''' Whatever text is assigned is written as-is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property PublishStatus() As String
        Get
            Return Me.publishStatusField
        End Get
        Set(ByVal value As String)
            Me.publishStatusField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SharingOption() As String
        Get
            Return Me.sharingOptionField
        End Get
        Set(ByVal value As String)
            Me.sharingOptionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SharingPrivacy() As String
        Get
            Return Me.sharingPrivacyField
        End Get
        Set(ByVal value As String)
            Me.sharingPrivacyField = value
        End Set
    End Property

    ''' <summary>
    ''' Sent only when SystemModstampSpecified is True. Uses the default dateTime mapping, so the
    ''' time of day is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set(ByVal value As String)
            Me.titleField = value
        End Set
    End Property

    ''' <summary>
    ''' The last QueryResult member. Like the others, it is emitted as a nil element unless a result
    ''' object is assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set(ByVal value As QueryResult)
            Me.topicAssignmentsField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds asset metadata for one content document, using the same nullable-plus-Specified pattern as
''' the two types above. Its ContentDocument member can point back to a ContentDocument whose
''' ContentAsset points here, and such a loop cannot be serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")> _
Public Class ContentAsset
    Inherits sObject

    ''' <summary>
    ''' The back-reference to the owning document type. It is kept separately from
    ''' contentDocumentIdField, and neither setter updates the other.
    ''' </summary>
    Private contentDocumentField As ContentDocument

    Private contentDocumentIdField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private developerNameField As String

    Private isDeletedField As System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' A Nullable Boolean, so Nothing, False and True are three distinct in-memory states. Which of
    ''' them reaches the XML depends on isVisibleByExternalUsersFieldSpecified.
    ''' </summary>
    Private isVisibleByExternalUsersField As System.Nullable(Of Boolean)

    Private isVisibleByExternalUsersFieldSpecified As Boolean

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
    ''' Only calls the sObject constructor. All flags here start False, so none of the dates or
    ''' Booleans are written until their Specified properties are set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Assigning the same ContentDocument whose ContentAsset is this instance forms a cycle.
    ''' XmlSerializer rejects that cycle rather than writing it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set(ByVal value As ContentDocument)
            Me.contentDocumentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set(ByVal value As String)
            Me.contentDocumentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set(ByVal value As User)
            Me.createdByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set(ByVal value As String)
            Me.createdByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.createdDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set(ByVal value As String)
            Me.developerNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isDeletedField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Worked case: assigning False with IsVisibleByExternalUsersSpecified True writes a false
    ''' element. Assigning False with the flag left False writes nothing, so the receiver cannot see
    ''' that False was meant.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property IsVisibleByExternalUsers() As System.Nullable(Of Boolean)
        Get
            Return Me.isVisibleByExternalUsersField
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            Me.isVisibleByExternalUsersField = value
        End Set
    End Property

    ''' <summary>
    ''' Named with the "Specified" suffix so XmlSerializer links it to IsVisibleByExternalUsers.
    ''' XmlIgnore keeps the flag out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property IsVisibleByExternalUsersSpecified() As Boolean
        Get
            Return Me.isVisibleByExternalUsersFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.isVisibleByExternalUsersFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set(ByVal value As String)
            Me.languageField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set(ByVal value As User)
            Me.lastModifiedByField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set(ByVal value As String)
            Me.lastModifiedByIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.lastModifiedDateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' MasterLabel, DeveloperName, Language and NamespacePrefix are free strings with no checks. An
    ''' empty string is written as an empty element, and Nothing as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set(ByVal value As String)
            Me.masterLabelField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set(ByVal value As String)
            Me.namespacePrefixField = value
        End Set
    End Property

    ''' <summary>
    ''' Written with the default dateTime mapping, keeping the time of day, and only when
    ''' SystemModstampSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=True)>
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            Me.systemModstampField = value
        End Set
    End Property

    ''' <summary>
    ''' The last Specified flag in this type. Like the others, reading sets it when the element is
    ''' present, and it must be set by hand before writing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set(ByVal value As Boolean)
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
End Class

' Holds one collaboration group record as a property bag for XmlSerializer, in the same sobject
' enterprise namespace. Every accessor is a plain pass-through to its private field, so all rules
' come from the serializer attributes. Dates, booleans and the member count are Nullable and
' paired with an ignored ...Specified flag that decides whether they are written. Child record
' sets are held as QueryResult objects, and linked records appear both as Id strings and as
' embedded objects. The two forms are never synchronised. The Announcement property and
' Announcement.Parent can reference each other.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

''' <summary>
''' Serializable, DebuggerStepThrough and DesignerCategory("code") affect runtime serialization,
''' debugger stepping and the Visual Studio designer only. XmlType fixes the namespace used for the
''' child elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CollaborationGroup
    Inherits sObject
    
    ''' <summary>
    ''' Embedded announcement record. If its Parent refers back to this group, the resulting cycle
    ''' makes XmlSerializer fail when writing, so break the link before serializing.
    ''' </summary>
    Private announcementField As Announcement
    
    ''' <summary>
    ''' Kept apart from announcementField. Setting the Id does not load or clear the embedded
    ''' record.
    ''' </summary>
    Private announcementIdField As String
    
    ''' <summary>
    ''' Each QueryResult-typed field below holds a related record set as delivered. Nothing means
    ''' the set was absent or nil, which is different from an empty result.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private bannerPhotoUrlField As String
    
    ''' <summary>
    ''' Paired with canHaveGuestsFieldSpecified. A True here is written out only while that flag is
    ''' also True.
    ''' </summary>
    Private canHaveGuestsField As Nullable(Of Boolean)
    
    Private canHaveGuestsFieldSpecified As Boolean
    
    Private collaborationGroupRecordsField As QueryResult
    
    Private collaborationTypeField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private descriptionField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    Private fullPhotoUrlField As String
    
    Private groupMemberRequestsField As QueryResult
    
    Private groupMembersField As QueryResult
    
    Private hasPrivateFieldsAccessField As Nullable(Of Boolean)
    
    Private hasPrivateFieldsAccessFieldSpecified As Boolean
    
    Private informationBodyField As String
    
    Private informationTitleField As String
    
    Private isArchivedField As Nullable(Of Boolean)
    
    Private isArchivedFieldSpecified As Boolean
    
    Private isAutoArchiveDisabledField As Nullable(Of Boolean)
    
    Private isAutoArchiveDisabledFieldSpecified As Boolean
    
    Private isBroadcastField As Nullable(Of Boolean)
    
    Private isBroadcastFieldSpecified As Boolean
    
    Private lastFeedModifiedDateField As Nullable(Of Date)
    
    Private lastFeedModifiedDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private mediumPhotoUrlField As String
    
    Private memberCountField As Nullable(Of Integer)
    
    Private memberCountFieldSpecified As Boolean
    
    Private nameField As String
    
    Private networkField As Network
    
    Private networkIdField As String
    
    Private ownerField As User
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private smallPhotoUrlField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' A Nothing value is written as a nil element because IsNullable is true, so this element is
    ''' present in every output of the class.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Announcement() As Announcement
        Get
            Return Me.announcementField
        End Get
        Set
            Me.announcementField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AnnouncementId() As String
        Get
            Return Me.announcementIdField
        End Get
        Set
            Me.announcementIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returned as stored, with no copy. Changes made through the returned object are seen by every
    ''' holder of this group.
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
    
    ''' <summary>
    ''' A plain string with no format check. Any text, including an empty string, is stored and
    ''' written unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BannerPhotoUrl() As String
        Get
            Return Me.bannerPhotoUrlField
        End Get
        Set
            Me.bannerPhotoUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same Nullable pattern as the other flags. For example, CanHaveGuests = False with
    ''' CanHaveGuestsSpecified True writes &lt;CanHaveGuests&gt;false&lt;/CanHaveGuests&gt;, while
    ''' leaving the flag False writes nothing at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CanHaveGuests() As Nullable(Of Boolean)
        Get
            Return Me.canHaveGuestsField
        End Get
        Set
            Me.canHaveGuestsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Named to match CanHaveGuests exactly, which is how the serializer links the two. XmlIgnore
    ''' keeps this flag out of the document.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CanHaveGuestsSpecified() As Boolean
        Get
            Return Me.canHaveGuestsFieldSpecified
        End Get
        Set
            Me.canHaveGuestsFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CollaborationGroupRecords() As QueryResult
        Get
            Return Me.collaborationGroupRecordsField
        End Get
        Set
            Me.collaborationGroupRecordsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as free text. Any set of allowed values is not enforced here, so an unexpected string
    ''' is passed on as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CollaborationType() As String
        Get
            Return Me.collaborationTypeField
        End Get
        Set
            Me.collaborationTypeField = value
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
    ''' The creator object and CreatedById are independent copies of one link. Code reading the
    ''' creator should allow for either being Nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set True by the serializer when a CreatedDate element is parsed. Code building a group must
    ''' set it itself before writing a date.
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
    ''' Description, InformationBody and InformationTitle are unchecked strings. Nothing yields a
    ''' nil element, while an empty string yields an empty element.
    ''' </summary>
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
    Public Property FullPhotoUrl() As String
        Get
            Return Me.fullPhotoUrlField
        End Get
        Set
            Me.fullPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupMemberRequests() As QueryResult
        Get
            Return Me.groupMemberRequestsField
        End Get
        Set
            Me.groupMemberRequestsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupMembers() As QueryResult
        Get
            Return Me.groupMembersField
        End Get
        Set
            Me.groupMembersField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only when HasPrivateFieldsAccessSpecified is True. Assigning a value alone does not
    ''' raise the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasPrivateFieldsAccess() As Nullable(Of Boolean)
        Get
            Return Me.hasPrivateFieldsAccessField
        End Get
        Set
            Me.hasPrivateFieldsAccessField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasPrivateFieldsAccessSpecified() As Boolean
        Get
            Return Me.hasPrivateFieldsAccessFieldSpecified
        End Get
        Set
            Me.hasPrivateFieldsAccessFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InformationBody() As String
        Get
            Return Me.informationBodyField
        End Get
        Set
            Me.informationBodyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InformationTitle() As String
        Get
            Return Me.informationTitleField
        End Get
        Set
            Me.informationTitleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsArchived() As Nullable(Of Boolean)
        Get
            Return Me.isArchivedField
        End Get
        Set
            Me.isArchivedField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsArchivedSpecified() As Boolean
        Get
            Return Me.isArchivedFieldSpecified
        End Get
        Set
            Me.isArchivedFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsAutoArchiveDisabled and IsArchived are separate fields with separate flags. Nothing ties
    ''' one to the other, so updating both takes two value assignments and two flag assignments.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAutoArchiveDisabled() As Nullable(Of Boolean)
        Get
            Return Me.isAutoArchiveDisabledField
        End Get
        Set
            Me.isAutoArchiveDisabledField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAutoArchiveDisabledSpecified() As Boolean
        Get
            Return Me.isAutoArchiveDisabledFieldSpecified
        End Get
        Set
            Me.isAutoArchiveDisabledFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same Specified rule. A value read from XML arrives with IsBroadcastSpecified
    ''' already True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsBroadcast() As Nullable(Of Boolean)
        Get
            Return Me.isBroadcastField
        End Get
        Set
            Me.isBroadcastField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsBroadcastSpecified() As Boolean
        Get
            Return Me.isBroadcastFieldSpecified
        End Get
        Set
            Me.isBroadcastFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each date below, through SystemModstamp, is written only while its Specified partner is
    ''' True, and each partner stays False until code or the serializer sets it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastFeedModifiedDate() As Nullable(Of Date)
        Get
            Return Me.lastFeedModifiedDateField
        End Get
        Set
            Me.lastFeedModifiedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastFeedModifiedDateSpecified() As Boolean
        Get
            Return Me.lastFeedModifiedDateFieldSpecified
        End Get
        Set
            Me.lastFeedModifiedDateFieldSpecified = value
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
    Public Property LastModifiedDate() As Nullable(Of Date)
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
    ''' Nothing with LastReferencedDateSpecified True is written as a nil element. Nothing with the
    ''' flag False is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As Nullable(Of Date)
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
    Public Property LastViewedDate() As Nullable(Of Date)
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
    Public Property MediumPhotoUrl() As String
        Get
            Return Me.mediumPhotoUrlField
        End Get
        Set
            Me.mediumPhotoUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Worked case: MemberCount = 12 with MemberCountSpecified True writes
    ''' &lt;MemberCount&gt;12&lt;/MemberCount&gt;. Leaving the flag False drops the element even
    ''' though 12 is stored. Reading &lt;MemberCount&gt;3&lt;/MemberCount&gt; gives 3 with the flag
    ''' True. No bound or sign check is applied.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberCount() As Nullable(Of Integer)
        Get
            Return Me.memberCountField
        End Get
        Set
            Me.memberCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must stay paired by name with MemberCount. XmlIgnore keeps it out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MemberCountSpecified() As Boolean
        Get
            Return Me.memberCountFieldSpecified
        End Get
        Set
            Me.memberCountFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' An unchecked string, stored and written exactly as assigned.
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
    
    ''' <summary>
    ''' The embedded Network object, independent of NetworkId. Replacing one does not update the
    ''' other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Network() As Network
        Get
            Return Me.networkField
        End Get
        Set
            Me.networkField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner and OwnerId form another unsynchronised pair. Changing ownership means assigning both
    ''' when both will be sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As User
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
    ''' Same QueryResult handling as the other child sets: Nothing is written as nil, and the object
    ''' is shared, not copied.
    ''' </summary>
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
    ''' SmallPhotoUrl, MediumPhotoUrl and FullPhotoUrl are three independent strings. Nothing here
    ''' derives one from another.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SmallPhotoUrl() As String
        Get
            Return Me.smallPhotoUrlField
        End Get
        Set
            Me.smallPhotoUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last flag of the class. It follows the same rule: True after a SystemModstamp element is
    ''' read, and False by default.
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
End Class

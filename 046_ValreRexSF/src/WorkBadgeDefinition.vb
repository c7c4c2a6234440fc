' Holds one record's worth of badge-definition data as a plain object that XmlSerializer writes to
' and reads from SOAP XML in the sforce enterprise object namespace. Every member is a private
' field behind a property with no logic, so values pass straight in and out without checks or
' conversions. Every Nullable value member has a Boolean Specified partner that decides whether
' its element is written at all, while reference-typed members have no partner and are written as
' nil when Nothing. Single related records appear as an Id string beside a nested object that is
' never kept in step with it, and related lists arrive as QueryResult values.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime formatters copy the private fields, DebuggerStepThrough makes the
''' debugger step over these trivial accessors, DesignerCategory "code" keeps the IDE opening the
''' file as code rather than a designer, and XmlType places the type name in the
''' urn:sobject.enterprise.soap.sforce.com namespace used by the SOAP messages.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WorkBadgeDefinition
    Inherits sObject
    
    ''' <summary>
    ''' Each QueryResult field holds a set of related child records; it stays Nothing until a caller
    ''' or the deserializer fills it, and nothing in this class loads it on demand.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private badgesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' Nested User object beside createdByIdField; neither setter touches the other, so code that
    ''' changes one must change the other itself if both are to be sent consistently.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts False, so a new object sends no CreatedDate element even when createdDateField holds
    ''' a value; XmlSerializer reads the matching property on write and sets it on read when the
    ''' element is present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private descriptionField As String
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private feedsField As QueryResult
    
    ''' <summary>
    ''' Kept as Nullable(Of Integer) so that absent and zero differ: Nothing means no value was
    ''' supplied, while 0 is a real count.
    ''' </summary>
    Private givenBadgeCountField As System.Nullable(Of Integer)
    
    Private givenBadgeCountFieldSpecified As Boolean
    
    Private historiesField As QueryResult
    
    Private imageUrlField As String
    
    ''' <summary>
    ''' The Boolean flags from here on are Nullable, giving three states: True, False, or Nothing
    ''' for a value that was not supplied.
    ''' </summary>
    Private isActiveField As System.Nullable(Of Boolean)
    
    Private isActiveFieldSpecified As Boolean
    
    Private isCompanyWideField As System.Nullable(Of Boolean)
    
    Private isCompanyWideFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isLimitPerUserField As System.Nullable(Of Boolean)
    
    Private isLimitPerUserFieldSpecified As Boolean
    
    Private isRewardBadgeField As System.Nullable(Of Boolean)
    
    Private isRewardBadgeFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' limitNumberField and limitStartDateField each carry their own Specified flag, so one can be
    ''' sent without the other; nothing here checks that they are set together.
    ''' </summary>
    Private limitNumberField As System.Nullable(Of Integer)
    
    Private limitNumberFieldSpecified As Boolean
    
    Private limitStartDateField As System.Nullable(Of Date)
    
    Private limitStartDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Nested Network object beside networkIdField; as with the other object and Id pairs, the two
    ''' are stored independently.
    ''' </summary>
    Private networkField As Network
    
    Private networkIdField As String
    
    ''' <summary>
    ''' Typed as Name rather than User, unlike createdByField and lastModifiedByField, so code
    ''' reading Owner must not assume the User shape.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Nullable Date with its own Specified flag, written as an xs:dateTime that keeps the time of
    ''' day, unlike limitStartDateField.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Single nested UserRecordAccess object with no Id partner and no Specified flag; while
    ''' Nothing it is written as a nil element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    Private workAccessesField As QueryResult
    
    ''' <summary>
    ''' IsNullable:=true makes XmlSerializer write a Nothing value as an element marked
    ''' xsi:nil="true" instead of leaving it out, and read such an element back as Nothing; a fresh
    ''' instance therefore sends nil elements for every reference-typed property left unset.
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
    Public Property Badges() As QueryResult
        Get
            Return Me.badgesField
        End Get
        Set
            Me.badgesField = value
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
    ''' Whether this is written depends on CreatedDateSpecified: with the flag False nothing is
    ''' sent, with it True and the value Nothing a nil element is sent, and with it True and a value
    ''' set the date is sent.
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
    ''' XmlIgnore keeps this flag from becoming an element of its own; XmlSerializer pairs it with
    ''' CreatedDate purely by the name plus Specified, so renaming either property makes the flag be
    ''' ignored without any error.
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
    
    ''' <summary>
    ''' Worked case: GivenBadgeCount = 5 with GivenBadgeCountSpecified left False writes no
    ''' GivenBadgeCount element; setting the flag True writes
    ''' &lt;GivenBadgeCount&gt;5&lt;/GivenBadgeCount&gt;. Assigning the value does not set the flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GivenBadgeCount() As System.Nullable(Of Integer)
        Get
            Return Me.givenBadgeCountField
        End Get
        Set
            Me.givenBadgeCountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property GivenBadgeCountSpecified() As Boolean
        Get
            Return Me.givenBadgeCountFieldSpecified
        End Get
        Set
            Me.givenBadgeCountFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ImageUrl() As String
        Get
            Return Me.imageUrlField
        End Get
        Set
            Me.imageUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After reading, IsActive is Nothing when the element was absent or nil; test HasValue before
    ''' using .Value, which throws InvalidOperationException on Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsActive() As System.Nullable(Of Boolean)
        Get
            Return Me.isActiveField
        End Get
        Set
            Me.isActiveField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsActiveSpecified() As Boolean
        Get
            Return Me.isActiveFieldSpecified
        End Get
        Set
            Me.isActiveFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsCompanyWide() As System.Nullable(Of Boolean)
        Get
            Return Me.isCompanyWideField
        End Get
        Set
            Me.isCompanyWideField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCompanyWideSpecified() As Boolean
        Get
            Return Me.isCompanyWideFieldSpecified
        End Get
        Set
            Me.isCompanyWideFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same rule as the other flags: it is sent only when IsDeletedSpecified is True,
    ''' whatever value it holds.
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
    Public Property IsLimitPerUser() As System.Nullable(Of Boolean)
        Get
            Return Me.isLimitPerUserField
        End Get
        Set
            Me.isLimitPerUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsLimitPerUserSpecified() As Boolean
        Get
            Return Me.isLimitPerUserFieldSpecified
        End Get
        Set
            Me.isLimitPerUserFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsRewardBadge() As System.Nullable(Of Boolean)
        Get
            Return Me.isRewardBadgeField
        End Get
        Set
            Me.isRewardBadgeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsRewardBadgeSpecified() As Boolean
        Get
            Return Me.isRewardBadgeFieldSpecified
        End Get
        Set
            Me.isRewardBadgeFieldSpecified = value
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
    
    ''' <summary>
    ''' Accepts any Integer, including zero and negatives; no range is enforced here, and the value
    ''' is sent only when LimitNumberSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LimitNumber() As System.Nullable(Of Integer)
        Get
            Return Me.limitNumberField
        End Get
        Set
            Me.limitNumberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LimitNumberSpecified() As Boolean
        Get
            Return Me.limitNumberFieldSpecified
        End Get
        Set
            Me.limitNumberFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType:="date" writes this member as xs:date, so only the day part of the Date is sent;
    ''' any time of day in the value is dropped on write and comes back as midnight on read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property LimitStartDate() As System.Nullable(Of Date)
        Get
            Return Me.limitStartDateField
        End Get
        Set
            Me.limitStartDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LimitStartDateSpecified() As Boolean
        Get
            Return Me.limitStartDateFieldSpecified
        End Get
        Set
            Me.limitStartDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain String with no length or content checks; Nothing is sent as a nil element.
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
    ''' Returns only the nested Network object; NetworkId is a separate string and is not derived
    ''' from it.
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
    ''' Owner and OwnerId are set separately; assigning Owner leaves OwnerId unchanged, so a message
    ''' can carry both with mismatched contents if a caller sets only one.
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
    
    ''' <summary>
    ''' Keeps its full date and time on the wire because it has no DataType override, unlike
    ''' LimitStartDate.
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
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other QueryResult properties, the setter simply replaces whatever was held before;
    ''' nothing is merged with earlier results.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkAccesses() As QueryResult
        Get
            Return Me.workAccessesField
        End Get
        Set
            Me.workAccessesField = value
        End Set
    End Property
End Class

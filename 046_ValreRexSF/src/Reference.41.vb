' Five record classes carry data to and from XML through XmlSerializer. Each class keeps private
' backing fields and exposes them through properties whose getters and setters only read or store
' the value, with no validation, conversion or cross-field update. Dates, Booleans and the one
' Integer are held as Nullable values, and each is paired with a Boolean ...Specified property.
' The serializer checks that flag before writing the element and sets it to True when it reads
' one, so a caller who assigns such a value must also set its flag. Reference-typed properties
' carry IsNullable:=True, so a Nothing value is written as an element marked xsi:nil instead of
' being left out. The classes point at each other by both object and Id: ListEmailShare.Parent and
' ListEmailRecipientSource.ListEmail hold a ListEmail, and nothing keeps an object and its
' matching Id in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The attributes allow runtime serialization of the class, make the debugger step over its
''' accessors, make designer tools open the class as code, and put its XML type in the namespace
''' named by XmlType, where the serializer reads and writes its elements. The class derives from
''' sObject, so an instance can be passed wherever that base type is expected.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ListViewChart
    Inherits sObject
    
    ''' <summary>
    ''' Backing store for AggregateField. The name ends in FieldField because the property is itself
    ''' called AggregateField and every backing field adds Field to its property's name; keep that
    ''' pattern in mind when renaming either one.
    ''' </summary>
    Private aggregateFieldField As String
    
    ''' <summary>
    ''' AggregateType is held as free text. Nothing here limits it to a fixed set of values, so any
    ''' string, an empty string or Nothing is stored and sent unchanged.
    ''' </summary>
    Private aggregateTypeField As String
    
    ''' <summary>
    ''' ChartType is stored unchecked. A Nothing value goes out as a nil ChartType element, while an
    ''' empty string goes out as an empty element, so the two are distinguishable on the wire.
    ''' </summary>
    Private chartTypeField As String
    
    ''' <summary>
    ''' Holds the creator as a User object. This field and createdByIdField are set separately, so
    ''' assigning one leaves the other unchanged and the two can disagree.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nothing here means no date is held. Whether the element is written at all is decided by
    ''' createdDateFieldSpecified, not by this value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False, like every Boolean field in the file. A new instance therefore writes no
    ''' CreatedDate element until CreatedDateSpecified is set to True or the serializer sets it
    ''' while reading.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    Private groupingFieldField As String
    
    ''' <summary>
    ''' Holds three states: True, False or Nothing. Nothing is written as a nil element only while
    ''' isDeletedFieldSpecified is True; otherwise the element is omitted.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    ''' <summary>
    ''' Holds the last modifier as a User object. It is kept apart from lastModifiedByIdField, and
    ''' nothing checks that the object's identity matches that Id.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' Owner is typed as User in this class, whereas ListEmail types its Owner as Name. Owner
    ''' objects therefore cannot be moved between those classes without conversion.
    ''' </summary>
    Private ownerField As User
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' The SobjectType string is stored exactly as given. Nothing compares it with the class the
    ''' instance actually is.
    ''' </summary>
    Private sobjectTypeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Controls whether SystemModstamp is written. Like the other ...Specified fields it is False
    ''' by default.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Because of IsNullable:=True, an AggregateField left as Nothing is still written, as an
    ''' element with xsi:nil set. A nil element read back yields Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AggregateField() As String
        Get
            Return Me.aggregateFieldField
        End Get
        Set
            Me.aggregateFieldField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AggregateType() As String
        Get
            Return Me.aggregateTypeField
        End Get
        Set
            Me.aggregateTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChartType() As String
        Get
            Return Me.chartTypeField
        End Get
        Set
            Me.chartTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' CreatedBy nests a whole User element, so serializing this chart also serializes every member
    ''' of that User. A Nothing value gives a nil element instead.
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
    ''' Example: if CreatedDate holds a date and CreatedDateSpecified is False, nothing is written.
    ''' With the flag True the date is written, and with the flag True and CreatedDate Nothing, a
    ''' nil element is written.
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
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer pairs CreatedDateSpecified
    ''' with CreatedDate by name, so renaming either property breaks the pairing and the date is
    ''' then always written.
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
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' GroupingField is a plain string. Nothing ties it to AggregateField or checks it against any
    ''' list of fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property GroupingField() As String
        Get
            Return Me.groupingFieldField
        End Get
        Set
            Me.groupingFieldField = value
        End Set
    End Property
    
    ''' <summary>
    ''' After a read, an absent element leaves IsDeletedSpecified False and IsDeleted Nothing. Check
    ''' the flag to tell an absent element apart from one that was present.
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
    ''' Must be True for IsDeleted to reach the XML. Setting IsDeleted alone has no visible effect
    ''' on output.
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
    
    ''' <summary>
    ''' LastModifiedDate follows the same rule as CreatedDate: it is sent only while
    ''' LastModifiedDateSpecified is True.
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
    
    ''' <summary>
    ''' MasterLabel and DeveloperName are independent strings. The class derives neither one from
    ''' the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Owner nests a User element and is separate from OwnerId. Setting one does not update the
    ''' other.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SobjectType() As String
        Get
            Return Me.sobjectTypeField
        End Get
        Set
            Me.sobjectTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SystemModstamp is sent only while SystemModstampSpecified is True, matching the other date
    ''' pairs in this class.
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
    ''' Set this together with SystemModstamp. Leaving it False drops the value on write with no
    ''' error.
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

''' <summary>
''' Uses the same serialization attributes and namespace as ListViewChart. This class holds one
''' access entry linking a ListEmail, through Parent and ParentId, to a Name through UserOrGroup and
''' UserOrGroupId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ListEmailShare
    Inherits sObject
    
    ''' <summary>
    ''' AccessLevel text is kept exactly as assigned. No list of allowed levels is enforced here.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' This class has two Nullable members, isDeletedField and lastModifiedDateField. Each is
    ''' written only while its own Specified flag is True.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a full ListEmail object. Serializing a share therefore nests the email with its
    ''' bodies, QueryResult members and Id array, and parentIdField is not derived from it.
    ''' </summary>
    Private parentField As ListEmail
    
    Private parentIdField As String
    
    ''' <summary>
    ''' RowCause is stored as unchecked text and is independent of AccessLevel.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' UserOrGroup is typed as Name, not User. This differs from LastModifiedBy in the same class.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted is tri-state. It is sent only with IsDeletedSpecified True, and Nothing then
    ''' becomes a nil element.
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
    ''' XmlIgnore hides this flag from the XML. The serializer sets it to True when an IsDeleted
    ''' element is read.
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
    
    ''' <summary>
    ''' LastModifiedDate needs LastModifiedDateSpecified set to True to be written. A date assigned
    ''' without the flag stays in memory only.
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
    
    ''' <summary>
    ''' A Nothing Parent writes a nil Parent element. ListEmail has no member pointing back to a
    ''' share, so nesting does not loop between these two classes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As ListEmail
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ParentId is a plain string. When both are sent, keep it in step with Parent by hand.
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
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' UserOrGroup writes a nested Name element, or a nil element when Nothing. UserOrGroupId is
    ''' stored separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            Me.userOrGroupField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

''' <summary>
''' The largest record in the file, holding an email's sender, bodies, schedule, status and sent
''' count, plus four QueryResult collections of related items, an array of document Ids and access
''' data. It uses the same attributes and namespace as the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ListEmail
    Inherits sObject
    
    ''' <summary>
    ''' First of four QueryResult members. Each is a separate object written as its own nested
    ''' element, or as a nil element when Nothing.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    ''' <summary>
    ''' An array of Id strings, serialized through ContentDocumentIds. An empty array writes no
    ''' elements for it.
    ''' </summary>
    Private contentDocumentIdsField() As String
    
    Private contentDocumentLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' False by default, so CreatedDate is not written until this flag is set.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' CurrencyIsoCode is stored as given. Nothing checks its length or format.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' fromAddressField and fromNameField are separate strings. Nothing here formats, splits or
    ''' validates the address.
    ''' </summary>
    Private fromAddressField As String
    
    Private fromNameField As String
    
    ''' <summary>
    ''' HasAttachment stands apart from the attachment collections. Nothing sets it from
    ''' AttachedContentDocuments, CombinedAttachments or ContentDocumentIds.
    ''' </summary>
    Private hasAttachmentField As System.Nullable(Of Boolean)
    
    Private hasAttachmentFieldSpecified As Boolean
    
    ''' <summary>
    ''' htmlBodyField and textBodyField are independent. Setting one does not derive or clear the
    ''' other.
    ''' </summary>
    Private htmlBodyField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' LastReferencedDate and LastViewedDate each have their own Specified flag, so one can be sent
    ''' without the other.
    ''' </summary>
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Owner is typed as Name here, unlike ListViewChart where it is User.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' ScheduledDate is Nullable and gated by scheduledDateFieldSpecified, just as the other dates
    ''' are.
    ''' </summary>
    Private scheduledDateField As System.Nullable(Of Date)
    
    Private scheduledDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Status is free text with no enforced set of values.
    ''' </summary>
    Private statusField As String
    
    Private subjectField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private textBodyField As String
    
    ''' <summary>
    ''' The only Integer member in the file. It is Nullable and paired with totalSentFieldSpecified.
    ''' </summary>
    Private totalSentField As System.Nullable(Of Integer)
    
    Private totalSentFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the nested UserRecordAccess object, written as its own element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' AttachedContentDocuments nests a QueryResult. A Nothing value yields a nil element instead
    ''' of an omitted one.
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
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Naming the element on an array writes the items unwrapped: {"a","b"} becomes two sibling
    ''' ContentDocumentIds elements with no container. IsNullable:=True here applies to each entry.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ContentDocumentIds", IsNullable:=true)>  _
    Public Property ContentDocumentIds() As String()
        Get
            Return Me.contentDocumentIdsField
        End Get
        Set
            Me.contentDocumentIdsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ContentDocumentLinks is another independent QueryResult. It is not merged with the other
    ''' three collections.
    ''' </summary>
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
    
    ''' <summary>
    ''' On read, the serializer sets this to True when CreatedDate is present. On write, it must be
    ''' True for CreatedDate to be emitted.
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
    Public Property FromAddress() As String
        Get
            Return Me.fromAddressField
        End Get
        Set
            Me.fromAddressField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FromName() As String
        Get
            Return Me.fromNameField
        End Get
        Set
            Me.fromNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A True or False value is written only while HasAttachmentSpecified is True. Nothing with the
    ''' flag True writes nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HasAttachment() As System.Nullable(Of Boolean)
        Get
            Return Me.hasAttachmentField
        End Get
        Set
            Me.hasAttachmentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property HasAttachmentSpecified() As Boolean
        Get
            Return Me.hasAttachmentFieldSpecified
        End Get
        Set
            Me.hasAttachmentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' HtmlBody is stored as-is. On write, the serializer escapes characters such as &lt; and &amp;
    ''' in the element text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property HtmlBody() As String
        Get
            Return Me.htmlBodyField
        End Get
        Set
            Me.htmlBodyField = value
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
    
    ''' <summary>
    ''' LastReferencedDate is written only when LastReferencedDateSpecified is True.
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
    ''' LastViewedDate has the same gating, through LastViewedDateSpecified.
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
    ''' A String property named Name in a class whose Owner uses a type also called Name. Element
    ''' names follow the property names, so this one is Name.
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
    ''' Owner writes a nested Name element, or nil when Nothing. It is separate from OwnerId.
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
    ''' Example: ScheduledDate set with ScheduledDateSpecified False produces no element. Set the
    ''' flag to True to send it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ScheduledDate() As System.Nullable(Of Date)
        Get
            Return Me.scheduledDateField
        End Get
        Set
            Me.scheduledDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ScheduledDateSpecified() As Boolean
        Get
            Return Me.scheduledDateFieldSpecified
        End Get
        Set
            Me.scheduledDateFieldSpecified = value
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
    
    ''' <summary>
    ''' The square brackets only escape the identifier. The property and its element are still named
    ''' Subject.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Subject]() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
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
    Public Property TextBody() As String
        Get
            Return Me.textBodyField
        End Get
        Set
            Me.textBodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: TotalSent = 0 with TotalSentSpecified True writes 0. TotalSent = 5 with the flag
    ''' False writes nothing, so 0 and absent stay distinct.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TotalSent() As System.Nullable(Of Integer)
        Get
            Return Me.totalSentField
        End Get
        Set
            Me.totalSentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Hidden from the XML by XmlIgnore. It is paired with TotalSent by name.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property TotalSentSpecified() As Boolean
        Get
            Return Me.totalSentFieldSpecified
        End Get
        Set
            Me.totalSentFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' UserRecordAccess nests that object's full element, and writes a nil element when it is
    ''' Nothing.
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
''' Links a ListEmail to a source list. SourceList and SourceListId name the list through a Name
''' object and an Id, and SourceType holds free text. It uses the same attributes and namespace as
''' the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ListEmailRecipientSource
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a full ListEmail. Serializing this record nests the whole email, and listEmailIdField
    ''' is not derived from it.
    ''' </summary>
    Private listEmailField As ListEmail
    
    Private listEmailIdField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' SourceList is typed as Name and kept apart from sourceListIdField.
    ''' </summary>
    Private sourceListField As Name
    
    Private sourceListIdField As String
    
    ''' <summary>
    ''' SourceType is unchecked text. Nothing ties it to the type of SourceList.
    ''' </summary>
    Private sourceTypeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested access data, written as its own element.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    ''' CreatedDate is sent only with CreatedDateSpecified True.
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted is tri-state and gated by IsDeletedSpecified.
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
    
    ''' <summary>
    ''' LastModifiedDate needs LastModifiedDateSpecified to be True to be written.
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
    
    ''' <summary>
    ''' The property shares its name with its type. The element is named ListEmail and holds the
    ''' whole nested email, or nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListEmail() As ListEmail
        Get
            Return Me.listEmailField
        End Get
        Set
            Me.listEmailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' ListEmailId is a plain string. It must be kept consistent with ListEmail by the caller.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ListEmailId() As String
        Get
            Return Me.listEmailIdField
        End Get
        Set
            Me.listEmailIdField = value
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
    ''' SourceList writes a nested Name element, or nil when Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceList() As Name
        Get
            Return Me.sourceListField
        End Get
        Set
            Me.sourceListField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceListId() As String
        Get
            Return Me.sourceListIdField
        End Get
        Set
            Me.sourceListIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SourceType is written as given, with no check against allowed values.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceType() As String
        Get
            Return Me.sourceTypeField
        End Get
        Set
            Me.sourceTypeField = value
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
    ''' Must be True for SystemModstamp to be written.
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
''' Holds one source file of a component bundle: its path, format and text, plus a link to the
''' bundle by object and Id. It uses the same attributes and namespace as the other classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class LightningComponentResource
    Inherits sObject
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' FilePath is stored as given. Nothing checks that it is well formed or matches Format.
    ''' </summary>
    Private filePathField As String
    
    ''' <summary>
    ''' Format is free text. Nothing here ties it to the content of Source.
    ''' </summary>
    Private formatField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the bundle as an object, independent of lightningComponentBundleIdField.
    ''' </summary>
    Private lightningComponentBundleField As LightningComponentBundle
    
    Private lightningComponentBundleIdField As String
    
    ''' <summary>
    ''' Holds the file's text with no length limit applied here.
    ''' </summary>
    Private sourceField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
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
    ''' CreatedDate is written only when CreatedDateSpecified is True.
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
    Public Property FilePath() As String
        Get
            Return Me.filePathField
        End Get
        Set
            Me.filePathField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Format() As String
        Get
            Return Me.formatField
        End Get
        Set
            Me.formatField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsDeleted is tri-state and sent only with IsDeletedSpecified True.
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
    
    ''' <summary>
    ''' LightningComponentBundle nests the bundle element, or nil when Nothing. Setting it does not
    ''' update LightningComponentBundleId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LightningComponentBundle() As LightningComponentBundle
        Get
            Return Me.lightningComponentBundleField
        End Get
        Set
            Me.lightningComponentBundleField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LightningComponentBundleId() As String
        Get
            Return Me.lightningComponentBundleIdField
        End Get
        Set
            Me.lightningComponentBundleIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Source is written as element text, with XML special characters escaped. A Nothing value
    ''' writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Source() As String
        Get
            Return Me.sourceField
        End Get
        Set
            Me.sourceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SystemModstamp requires SystemModstampSpecified to be True to reach the XML.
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
    ''' False by default. The serializer sets it to True when a SystemModstamp element is read.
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

' Holds one announcement record as a property bag that XmlSerializer fills from, and writes to,
' elements in the sobject enterprise namespace. Every accessor only stores or returns its backing
' field, with no checks and no derived values. Each date or boolean member is Nullable and paired
' with an ignored ...Specified flag, and the serializer writes the value only while that flag is
' True. Related records appear twice: as an Id string and as an embedded User, FeedItem or
' CollaborationGroup object, and nothing here keeps the two in step.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

''' <summary>
''' Serializable lets runtime serialization copy the private fields, DebuggerStepThrough makes the
''' debugger skip the one-line accessors, and DesignerCategory("code") keeps Visual Studio from
''' opening the class in a designer. XmlType sets the namespace that the child elements are read
''' from and written to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Announcement
    Inherits sObject
    
    ''' <summary>
    ''' Embedded creator record, stored apart from createdByIdField, so a response can fill one,
    ''' both or neither of them.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    ''' <summary>
    ''' Presence flag for createdDateField. The serializer sets it True when a CreatedDate element
    ''' is read, and code must set it True itself before writing, or the date is dropped.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private expirationDateField As Nullable(Of Date)
    
    Private expirationDateFieldSpecified As Boolean
    
    Private feedItemField As FeedItem
    
    Private feedItemIdField As String
    
    Private isArchivedField As Nullable(Of Boolean)
    
    Private isArchivedFieldSpecified As Boolean
    
    Private isDeletedField As Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private parentField As CollaborationGroup
    
    Private parentIdField As String
    
    Private sendEmailsField As Nullable(Of Boolean)
    
    Private sendEmailsFieldSpecified As Boolean
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing value come out as an empty element marked xsi:nil="true"
    ''' instead of being left out. Because this reference-typed property has no Specified partner,
    ''' it is emitted on every write.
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
    ''' The setter never touches CreatedDateSpecified. Assigning a date with the flag still False
    ''' leaves the element out of the output, while the value stays readable in memory.
    ''' </summary>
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
    ''' XmlIgnore keeps the flag itself out of the XML. The serializer still finds it by the name
    ''' CreatedDate plus Specified, so renaming either property silently breaks the pairing.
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
    ''' Same contract as CreatedDate: a stored date is written only when ExpirationDateSpecified is
    ''' True. Setting the flag while the value is Nothing writes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExpirationDate() As Nullable(Of Date)
        Get
            Return Me.expirationDateField
        End Get
        Set
            Me.expirationDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpirationDateSpecified() As Boolean
        Get
            Return Me.expirationDateFieldSpecified
        End Get
        Set
            Me.expirationDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the embedded feed item, independent of FeedItemId. Changing one leaves the other as it
    ''' was.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedItem() As FeedItem
        Get
            Return Me.feedItemField
        End Get
        Set
            Me.feedItemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set
            Me.feedItemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' For example, IsArchived = True with IsArchivedSpecified False writes nothing. With both set,
    ''' it writes &lt;IsArchived&gt;true&lt;/IsArchived&gt;. With the flag True and the value
    ''' Nothing, it writes an xsi:nil element.
    ''' </summary>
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As Nullable(Of Boolean)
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
    ''' The embedded modifier record and LastModifiedById are separate fields. A caller comparing
    ''' them must handle either one being Nothing.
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
    ''' Parent is a CollaborationGroup, whose Announcement property can point back to this object.
    ''' XmlSerializer throws on such a circular reference, so an object graph meant for writing must
    ''' not loop.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As CollaborationGroup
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
    ''' Like the other flags, SendEmailsSpecified must be set by the caller alongside this value, or
    ''' the preference is not sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SendEmails() As Nullable(Of Boolean)
        Get
            Return Me.sendEmailsField
        End Get
        Set
            Me.sendEmailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SendEmailsSpecified() As Boolean
        Get
            Return Me.sendEmailsFieldSpecified
        End Get
        Set
            Me.sendEmailsFieldSpecified = value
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
    ''' Read the same way as the other flags: True once a SystemModstamp element has been parsed. An
    ''' absent element leaves the flag False and the value Nothing.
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
    ''' Embedded access details with no Id partner. Nothing is written as a nil element.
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

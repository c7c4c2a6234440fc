' Holds an item from a content hub repository as a data object that XmlSerializer maps to and from
' XML in the namespace set on the class. The item carries external ids and URLs, file metadata and
' dates. Each property is a direct getter and setter over one private field. Five value-typed
' properties (ContentModifiedDate, ContentSize, CreatedDate, IsFolder, LastModifiedDate) pair with
' a Specified flag that controls whether the element is written, while the strings and the
' repository object are written as xsi:nil when Nothing. Unlike ContentFolderItem, there is no
' IsDeleted or SystemModstamp, and Owner and UpdatedBy are plain strings rather than User objects.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentHubItem
    Inherits sObject
    
    ''' <summary>
    ''' The repository object and ContentHubRepositoryId are kept separately, and nothing keeps the
    ''' id in step with the object.
    ''' </summary>
    Private contentHubRepositoryField As ContentHubRepository
    
    Private contentHubRepositoryIdField As String
    
    ''' <summary>
    ''' ContentModifiedDate is a separate date from LastModifiedDate, each with its own Specified
    ''' flag, so either can be sent without the other.
    ''' </summary>
    Private contentModifiedDateField As System.Nullable(Of Date)
    
    Private contentModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' ContentSize is a nullable Int32. For example, 2048 with ContentSizeSpecified True is written
    ''' as a ContentSize element, while a value beyond the Int32 range in received XML fails to
    ''' parse.
    ''' </summary>
    Private contentSizeField As System.Nullable(Of Integer)
    
    Private contentSizeFieldSpecified As Boolean
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Description and the two URL properties are unvalidated strings, and the URL text is neither
    ''' parsed nor checked, so malformed values pass straight into the XML.
    ''' </summary>
    Private descriptionField As String
    
    Private externalContentUrlField As String
    
    Private externalDocumentUrlField As String
    
    ''' <summary>
    ''' ExternalId is a string with no uniqueness or format rule enforced here.
    ''' </summary>
    Private externalIdField As String
    
    Private fileExtensionField As String
    
    Private fileTypeField As String
    
    ''' <summary>
    ''' IsFolder is written only when IsFolderSpecified is True, and Nothing with the flag True is
    ''' written as xsi:nil, which is distinct from False.
    ''' </summary>
    Private isFolderField As System.Nullable(Of Boolean)
    
    Private isFolderFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' MimeType, FileType and FileExtension are independent strings, and no property derives one
    ''' from another.
    ''' </summary>
    Private mimeTypeField As String
    
    ''' <summary>
    ''' Name and Title are both stored, and neither falls back to the other when empty.
    ''' </summary>
    Private nameField As String
    
    ''' <summary>
    ''' Owner and UpdatedBy are stored as plain strings, not related objects, so no id and object
    ''' pair exists for them.
    ''' </summary>
    Private ownerField As String
    
    ''' <summary>
    ''' ParentId is the only link to a parent here, held as a string with no object counterpart.
    ''' </summary>
    Private parentIdField As String
    
    Private titleField As String
    
    Private updatedByField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentHubRepository() As ContentHubRepository
        Get
            Return Me.contentHubRepositoryField
        End Get
        Set
            Me.contentHubRepositoryField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentHubRepositoryId() As String
        Get
            Return Me.contentHubRepositoryIdField
        End Get
        Set
            Me.contentHubRepositoryIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.contentModifiedDateField
        End Get
        Set
            Me.contentModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore hides this flag from the XML, and the serializer links it to ContentModifiedDate
    ''' by name alone, so renaming one without the other makes the date always be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ContentModifiedDateSpecified() As Boolean
        Get
            Return Me.contentModifiedDateFieldSpecified
        End Get
        Set
            Me.contentModifiedDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentSize() As System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set
            Me.contentSizeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ContentSizeSpecified() As Boolean
        Get
            Return Me.contentSizeFieldSpecified
        End Get
        Set
            Me.contentSizeFieldSpecified = value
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalContentUrl() As String
        Get
            Return Me.externalContentUrlField
        End Get
        Set
            Me.externalContentUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalDocumentUrl() As String
        Get
            Return Me.externalDocumentUrlField
        End Get
        Set
            Me.externalDocumentUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalId() As String
        Get
            Return Me.externalIdField
        End Get
        Set
            Me.externalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileExtension() As String
        Get
            Return Me.fileExtensionField
        End Get
        Set
            Me.fileExtensionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileType() As String
        Get
            Return Me.fileTypeField
        End Get
        Set
            Me.fileTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsFolder() As System.Nullable(Of Boolean)
        Get
            Return Me.isFolderField
        End Get
        Set
            Me.isFolderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsFolderSpecified() As Boolean
        Get
            Return Me.isFolderFieldSpecified
        End Get
        Set
            Me.isFolderFieldSpecified = value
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
    ''' This defaults to False, so a LastModifiedDate assigned without setting this flag never
    ''' reaches the XML.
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
    Public Property MimeType() As String
        Get
            Return Me.mimeTypeField
        End Get
        Set
            Me.mimeTypeField = value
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
    Public Property Owner() As String
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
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
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true writes a Nothing UpdatedBy as an xsi:nil element rather than leaving it
    ''' out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UpdatedBy() As String
        Get
            Return Me.updatedByField
        End Get
        Set
            Me.updatedByField = value
        End Set
    End Property
End Class

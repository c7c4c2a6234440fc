' Holds the data of a content folder item record, covering size, file type, audit fields and the
' parent folder, for XmlSerializer to map to and from XML in the namespace set on the class. Every
' public property is a plain getter and setter over one private field, so values pass unchanged
' between the XML and the fields. Six value-typed properties (ContentSize, CreatedDate, IsDeleted,
' IsFolder, LastModifiedDate, SystemModstamp) each pair with a Specified flag that decides whether
' the element is written. String and object properties instead rely on IsNullable to write xsi:nil
' when Nothing.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


''' <summary>
''' DesignerCategory("code") makes the IDE open the file as code instead of in a component designer,
''' and DebuggerStepThrough skips these trivial accessors while debugging.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentFolderItem
    Inherits sObject
    
    ''' <summary>
    ''' ContentSize is a nullable Integer, so it is limited to the Int32 range, and a received value
    ''' above 2147483647 fails to deserialize.
    ''' </summary>
    Private contentSizeField As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The ContentSize element appears only when this flag is True. For example, ContentSize = 1024
    ''' with the flag False produces no element, while the flag True with ContentSize Nothing
    ''' produces an xsi:nil element.
    ''' </summary>
    Private contentSizeFieldSpecified As Boolean
    
    ''' <summary>
    ''' CreatedBy and LastModifiedBy are typed User here, unlike the Name type used for CreatedBy in
    ''' ContentDocumentHistory. Each pairs with its own id string, and the pair is never
    ''' synchronized.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' FileExtension and FileType are separate strings with no cross-check, so nothing stops them
    ''' from disagreeing.
    ''' </summary>
    Private fileExtensionField As String
    
    Private fileTypeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsFolder can hold three states (True, False, or Nothing read from an xsi:nil element) and is
    ''' sent only when IsFolderSpecified is True.
    ''' </summary>
    Private isFolderField As System.Nullable(Of Boolean)
    
    Private isFolderFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' ParentContentFolder and ParentContentFolderId are independent. Assigning a new parent object
    ''' does not update the id string, so outgoing data needs both set to match.
    ''' </summary>
    Private parentContentFolderField As ContentFolder
    
    Private parentContentFolderIdField As String
    
    ''' <summary>
    ''' SystemModstamp follows the same Specified rule as the other dates, and deserialization sets
    ''' SystemModstampFieldSpecified to True only when the element is present in the XML.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private titleField As String
    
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
    Public Property ParentContentFolder() As ContentFolder
        Get
            Return Me.parentContentFolderField
        End Get
        Set
            Me.parentContentFolderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentContentFolderId() As String
        Get
            Return Me.parentContentFolderIdField
        End Get
        Set
            Me.parentContentFolderIdField = value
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
    ''' XmlIgnore keeps this flag out of the XML itself. The serializer finds it purely by the
    ''' naming convention of SystemModstamp plus Specified, so renaming either property breaks the
    ''' link.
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
    ''' Title is a nullable string element, and a Nothing title is written explicitly with xsi:nil
    ''' rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            Me.titleField = value
        End Set
    End Property
End Class

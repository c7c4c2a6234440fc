' Defines six XML-serializable record classes, each deriving from sObject and mapping one record
' shape of the urn:sobject.enterprise.soap.sforce.com namespace onto public properties. Data moves
' only through the serializer: each property reads or writes one private backing field, with no
' validation and no link between properties. Nullable value-type properties each have an
' XmlIgnore'd Specified flag that decides whether the element is written at all. Reference-typed
' properties have no flag, so a Nothing value is written as an explicit nil element. Callers have
' to set both a value and its Specified flag before serializing, or that value is left out without
' any error.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Holds one attachment record: a binary body with content type, description, privacy and ownership
''' data, and audit stamps. Serializable lets field-based formatters round-trip the private fields,
''' Specified flags included. DebuggerStepThrough makes the debugger step over these accessors.
''' XmlType qualifies the class's child elements with the given namespace, so incoming elements in
''' another namespace do not bind and leave the properties at their defaults.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Attachment
    Inherits sObject

    ''' <summary>
    ''' Raw attachment bytes. The property returns this same array rather than a copy, so changing a
    ''' returned array also changes the stored body.
    ''' </summary>
    Private bodyField() As Byte

    ''' <summary>
    ''' Byte count kept apart from bodyField. Nothing recomputes it when Body changes, so a caller
    ''' who replaces Body has to update this too if the two should agree.
    ''' </summary>
    Private bodyLengthField As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Defaults to False, so a new instance leaves BodyLength out of the XML until this flag is
    ''' set.
    ''' </summary>
    Private bodyLengthFieldSpecified As Boolean

    Private contentTypeField As String

    ''' <summary>
    ''' Nested related record, stored independently of createdByIdField. Setting one does not update
    ''' the other, so the two can disagree.
    ''' </summary>
    Private createdByField As Name

    Private createdByIdField As String

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private descriptionField As String

    Private isDeletedField As Global.System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private isPrivateField As Global.System.Nullable(Of Boolean)

    Private isPrivateFieldSpecified As Boolean

    Private lastModifiedByField As Name

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As Global.System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private nameField As String

    Private ownerField As Name

    Private ownerIdField As String

    Private parentField As Name

    Private parentIdField As String

    Private systemModstampField As Global.System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' The bytes are written as base64 text in the element; for example, three bytes become four
    ''' characters. There is no Specified companion, so a Nothing body is written as an element
    ''' marked xsi:nil rather than being omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property Body() As Byte()
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property

    ''' <summary>
    ''' Written only when BodyLengthSpecified is True. With the flag True and the value Nothing, the
    ''' element is written as nil, which is how an explicit empty value is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BodyLength() As Global.System.Nullable(Of Integer)
        Get
            Return Me.bodyLengthField
        End Get
        Set
            Me.bodyLengthField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps the flag out of the XML. On writing, the serializer checks it to decide
    ''' whether to emit BodyLength. On reading, it sets the flag to True when that element is found,
    ''' so after deserialization False means the element was absent.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property BodyLengthSpecified() As Boolean
        Get
            Return Me.bodyLengthFieldSpecified
        End Get
        Set
            Me.bodyLengthFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string passthrough; nothing checks it against the bytes in Body.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentType() As String
        Get
            Return Me.contentTypeField
        End Get
        Set
            Me.contentTypeField = value
        End Set
    End Property

    ''' <summary>
    ''' Object counterpart of CreatedById. Either one, both or neither may be filled, and the
    ''' serializer writes each of them independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As Name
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
    ''' Example: setting CreatedDate while CreatedDateSpecified is still False produces no
    ''' CreatedDate element. The same value with the flag True produces one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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

    ''' <summary>
    ''' IsDeleted has three possible states on the wire: element absent (flag False), nil (flag
    ''' True, value Nothing), or true/false (flag True, value set).
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDeleted() As Global.System.Nullable(Of Boolean)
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
    ''' Uses the same absent/nil/value scheme as IsDeleted, controlled here by IsPrivateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsPrivate() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.isPrivateField
        End Get
        Set
            Me.isPrivateField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsPrivateSpecified() As Boolean
        Get
            Return Me.isPrivateFieldSpecified
        End Get
        Set
            Me.isPrivateFieldSpecified = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As Name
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
    Public Property LastModifiedDate() As Global.System.Nullable(Of Date)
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
    ''' The element name comes from the property name, so renaming this or any other property here
    ''' changes the XML the class reads and writes.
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
    ''' Owner and OwnerId are separate slots, as are Parent and ParentId. Code reading them should
    ''' not assume the nested object's data matches the id string.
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
    Public Property Parent() As Name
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
    ''' Uses the same Specified pairing as the other dates. Reading XML without this element leaves
    ''' both the value and the flag at their defaults, Nothing and False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Global.System.Nullable(Of Date)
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
End Class

''' <summary>
''' Holds a note linked to another record: its content document, size, file extension and type, text
''' preview and title, plus creation, modification and deletion data. Its related records are typed
''' as User, ContentDocument and Contract rather than Name, so nested elements are read into those
''' classes.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AttachedContentNote
    Inherits sObject

    Private contentDocumentField As ContentDocument

    Private contentDocumentIdField As String

    ''' <summary>
    ''' Size as a nullable integer. Its Specified flag starts False, so a new instance sends no size
    ''' element at all, neither a 0 nor a nil.
    ''' </summary>
    Private contentSizeField As Global.System.Nullable(Of Integer)

    Private contentSizeFieldSpecified As Boolean

    ''' <summary>
    ''' Typed as User here, unlike the Name-typed CreatedBy on Attachment, so the same element name
    ''' maps to different classes depending on the containing type.
    ''' </summary>
    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private fileExtensionField As String

    Private fileTypeField As String

    Private isDeletedField As Global.System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As Global.System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    ''' <summary>
    ''' Nested Contract object for the linked record, held separately from linkedEntityIdField.
    ''' </summary>
    Private linkedEntityField As Contract

    Private linkedEntityIdField As String

    ''' <summary>
    ''' Preview text as a string. Nothing here limits its length or relates it to the content size.
    ''' </summary>
    Private textPreviewField As String

    Private titleField As String

    ''' <summary>
    ''' ContentDocumentId is the string counterpart of this nested object and is not derived from
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set
            Me.contentDocumentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Emitted only when ContentSizeSpecified is True. For example, a size of 2048 with the flag
    ''' False sends nothing; with the flag True it sends an element containing 2048.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentSize() As Global.System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set
            Me.contentSizeField = value
        End Set
    End Property

    ''' <summary>
    ''' After reading, this flag tells a missing element from a nil one. A missing element leaves
    ''' the flag False; a nil element gives True with ContentSize Nothing.
    ''' </summary>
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
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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

    ''' <summary>
    ''' FileExtension and FileType are independent strings; neither is derived from the other or
    ''' from Title.
    ''' </summary>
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
    Public Property IsDeleted() As Global.System.Nullable(Of Boolean)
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
    Public Property LastModifiedDate() As Global.System.Nullable(Of Date)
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
    ''' A nested LinkedEntity element is read into a Contract object. The matching id string lives
    ''' in LinkedEntityId.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkedEntity() As Contract
        Get
            Return Me.linkedEntityField
        End Get
        Set
            Me.linkedEntityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkedEntityId() As String
        Get
            Return Me.linkedEntityIdField
        End Get
        Set
            Me.linkedEntityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TextPreview() As String
        Get
            Return Me.textPreviewField
        End Get
        Set
            Me.textPreviewField = value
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
End Class

''' <summary>
''' Holds a document linked to another record. It has the same document, size, file, audit and link
''' members as AttachedContentNote, plus a content URL, external data source name and type, and a
''' sharing option, but no text preview. The two classes share no code, and each keeps its own
''' fields, so changing one shape leaves the other untouched.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AttachedContentDocument
    Inherits sObject

    Private contentDocumentField As ContentDocument

    Private contentDocumentIdField As String

    Private contentSizeField As Global.System.Nullable(Of Integer)

    Private contentSizeFieldSpecified As Boolean

    ''' <summary>
    ''' URL kept as a plain string; it is not parsed or validated here.
    ''' </summary>
    Private contentUrlField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    ''' <summary>
    ''' Name and type of an external data source, both free strings, with no check that they are set
    ''' together.
    ''' </summary>
    Private externalDataSourceNameField As String

    Private externalDataSourceTypeField As String

    Private fileExtensionField As String

    Private fileTypeField As String

    Private isDeletedField As Global.System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As Global.System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private linkedEntityField As Contract

    Private linkedEntityIdField As String

    ''' <summary>
    ''' Free string; no allowed values are enforced by this class.
    ''' </summary>
    Private sharingOptionField As String

    Private titleField As String

    ''' <summary>
    ''' On reading, an absent element and a nil element both leave this Nothing. For reference
    ''' properties without a Specified flag, the two cases cannot be told apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocument() As ContentDocument
        Get
            Return Me.contentDocumentField
        End Get
        Set
            Me.contentDocumentField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentSize() As Global.System.Nullable(Of Integer)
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

    ''' <summary>
    ''' Written as nil when Nothing, because IsNullable is True and strings have no Specified
    ''' companion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentUrl() As String
        Get
            Return Me.contentUrlField
        End Get
        Set
            Me.contentUrlField = value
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
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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
    Public Property ExternalDataSourceName() As String
        Get
            Return Me.externalDataSourceNameField
        End Get
        Set
            Me.externalDataSourceNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalDataSourceType() As String
        Get
            Return Me.externalDataSourceTypeField
        End Get
        Set
            Me.externalDataSourceTypeField = value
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
    Public Property IsDeleted() As Global.System.Nullable(Of Boolean)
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
    Public Property LastModifiedDate() As Global.System.Nullable(Of Date)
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
    Public Property LinkedEntity() As Contract
        Get
            Return Me.linkedEntityField
        End Get
        Set
            Me.linkedEntityField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkedEntityId() As String
        Get
            Return Me.linkedEntityIdField
        End Get
        Set
            Me.linkedEntityIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SharingOption() As String
        Get
            Return Me.sharingOptionField
        End Get
        Set
            Me.sharingOptionField = value
        End Set
    End Property

    ''' <summary>
    ''' Like every member here, Title has no default beyond Nothing, and setting it triggers no
    ''' other change.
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

''' <summary>
''' Holds an assignment rule record: an active flag, a name, an SobjectType string, and creation,
''' modification and system stamps.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AssignmentRule
    Inherits sObject

    ''' <summary>
    ''' Active has three states, Nothing, True or False, and reaches the XML only when
    ''' activeFieldSpecified is True.
    ''' </summary>
    Private activeField As Global.System.Nullable(Of Boolean)

    Private activeFieldSpecified As Boolean

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private lastModifiedByField As User

    Private lastModifiedByIdField As String

    Private lastModifiedDateField As Global.System.Nullable(Of Date)

    Private lastModifiedDateFieldSpecified As Boolean

    Private nameField As String

    Private sobjectTypeField As String

    Private systemModstampField As Global.System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Example: Active = False with ActiveSpecified True writes a false element. The same value
    ''' with the flag False writes nothing, so the receiving side sees no value rather than false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Active() As Global.System.Nullable(Of Boolean)
        Get
            Return Me.activeField
        End Get
        Set
            Me.activeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ActiveSpecified() As Boolean
        Get
            Return Me.activeFieldSpecified
        End Get
        Set
            Me.activeFieldSpecified = value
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
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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
    Public Property LastModifiedDate() As Global.System.Nullable(Of Date)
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' Free string; no list of allowed types is checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SobjectType() As String
        Get
            Return Me.sobjectTypeField
        End Get
        Set
            Me.sobjectTypeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As Global.System.Nullable(Of Date)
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
End Class

''' <summary>
''' Holds an asset token event: the asset, connected app, device and user involved, an actor token
''' payload, an expiration time, a replay id, and creation data. Unlike the attachment, content and
''' rule classes, it has no last-modified members and no IsDeleted flag.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AssetTokenEvent
    Inherits sObject

    ''' <summary>
    ''' Payload kept as an opaque string; it is neither parsed nor checked here.
    ''' </summary>
    Private actorTokenPayloadField As String

    Private assetField As Asset

    Private assetIdField As String

    Private assetNameField As String

    Private assetSerialNumberField As String

    Private connectedAppField As ConnectedApplication

    Private connectedAppIdField As String

    Private createdByField As User

    Private createdByIdField As String

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private deviceIdField As String

    ''' <summary>
    ''' Device key as a plain string, written as element text like any other string.
    ''' </summary>
    Private deviceKeyField As String

    ''' <summary>
    ''' Expiration moment; written only when expirationFieldSpecified is True.
    ''' </summary>
    Private expirationField As Global.System.Nullable(Of Date)

    Private expirationFieldSpecified As Boolean

    Private nameField As String

    ''' <summary>
    ''' Stored as a string, not a number, so it is written and read exactly as given, with no
    ''' numeric parsing.
    ''' </summary>
    Private replayIdField As String

    Private userField As User

    Private userIdField As String

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActorTokenPayload() As String
        Get
            Return Me.actorTokenPayloadField
        End Get
        Set
            Me.actorTokenPayloadField = value
        End Set
    End Property

    ''' <summary>
    ''' The nested Asset object. AssetId, AssetName and AssetSerialNumber beside it are separate
    ''' strings and are not read from this object.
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
    Public Property AssetName() As String
        Get
            Return Me.assetNameField
        End Get
        Set
            Me.assetNameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AssetSerialNumber() As String
        Get
            Return Me.assetSerialNumberField
        End Get
        Set
            Me.assetSerialNumberField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConnectedApp() As ConnectedApplication
        Get
            Return Me.connectedAppField
        End Get
        Set
            Me.connectedAppField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConnectedAppId() As String
        Get
            Return Me.connectedAppIdField
        End Get
        Set
            Me.connectedAppIdField = value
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
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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
    Public Property DeviceId() As String
        Get
            Return Me.deviceIdField
        End Get
        Set
            Me.deviceIdField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeviceKey() As String
        Get
            Return Me.deviceKeyField
        End Get
        Set
            Me.deviceKeyField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class compares Expiration with the current time; whether a token has lapsed
    ''' is not worked out here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Expiration() As Global.System.Nullable(Of Date)
        Get
            Return Me.expirationField
        End Get
        Set
            Me.expirationField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ExpirationSpecified() As Boolean
        Get
            Return Me.expirationFieldSpecified
        End Get
        Set
            Me.expirationFieldSpecified = value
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
    Public Property ReplayId() As String
        Get
            Return Me.replayIdField
        End Get
        Set
            Me.replayIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with UserId, which is not derived from this object and is serialized on its own.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds an asset tag record that links an Asset, held in Item, to a TagDefinition, with a name, a
''' type string, a creation date, a deletion flag and a modification stamp. It has no created-by or
''' last-modified members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AssetTag
    Inherits sObject

    Private createdDateField As Global.System.Nullable(Of Date)

    Private createdDateFieldSpecified As Boolean

    Private isDeletedField As Global.System.Nullable(Of Boolean)

    Private isDeletedFieldSpecified As Boolean

    ''' <summary>
    ''' Tagged asset as a nested object; itemIdField is its separate string counterpart.
    ''' </summary>
    Private itemField As Asset

    Private itemIdField As String

    Private nameField As String

    Private systemModstampField As Global.System.Nullable(Of Date)

    Private systemModstampFieldSpecified As Boolean

    ''' <summary>
    ''' Nested tag definition object, kept apart from tagDefinitionIdField.
    ''' </summary>
    Private tagDefinitionField As TagDefinition

    Private tagDefinitionIdField As String

    ''' <summary>
    ''' Type is kept as a free string; nothing restricts its value.
    ''' </summary>
    Private typeField As String

    ''' <summary>
    ''' With CreatedDateSpecified left False, a new tag omits this element even if a date is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As Global.System.Nullable(Of Date)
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
    Public Property IsDeleted() As Global.System.Nullable(Of Boolean)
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
    ''' If the Item element in the XML is nil or missing, this stays Nothing either way.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Asset
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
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
    Public Property SystemModstamp() As Global.System.Nullable(Of Date)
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
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property

    ''' <summary>
    ''' Produces an element named Type. It is a plain string and does not refer to a .NET type.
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
End Class

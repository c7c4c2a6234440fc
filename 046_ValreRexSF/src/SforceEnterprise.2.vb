' Defines record classes that the XmlSerializer maps to and from elements in the
' urn:sobject.enterprise.soap.sforce.com namespace. Each class derives from sObject and keeps one
' private backing field per element behind a property that passes the value straight through. No
' property validates, converts or links data, so a value read from XML is stored and returned
' unchanged. Value-typed fields are Nullable and each is paired with a Specified flag marked
' XmlIgnore: the serializer checks the flag to decide whether to write the element and sets it
' when it reads one, so callers must set both the value and its flag. Records refer to each other
' through typed properties, for example FlowRecordRelation.Parent holds a FlowInterview, while
' matching string Id properties sit beside them on their own.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType puts the class's XML type, named after the class, in the
''' urn:sobject.enterprise.soap.sforce.com namespace. Serializable marks its fields for runtime
''' formatter serialization. DebuggerStepThrough makes the debugger step over the accessors rather
''' than into them. DesignerCategory("code") keeps the IDE from opening the class in a designer.
''' ForecastShare keeps all its ids as plain strings; LastModifiedBy is its only nested object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ForecastShare
    Inherits sObject
    
    ''' <summary>
    ''' The serializer writes each String field as an element named after its property. Because the
    ''' property sets IsNullable:=true, a field left as Nothing is not omitted: it still produces an
    ''' element carrying xsi:nil="true".
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' Nullable(Of Boolean) lets the value be Nothing. Whether the element appears at all is
    ''' decided by canSubmitFieldSpecified, not by this field.
    ''' </summary>
    Private canSubmitField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Starts as False, so a new ForecastShare writes no CanSubmit element until a caller sets
    ''' CanSubmitSpecified. The serializer sets this flag to True itself when it reads the element.
    ''' </summary>
    Private canSubmitFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the related User object, while lastModifiedByIdField holds an id string. Nothing ties
    ''' the two together: setting one leaves the other unchanged, and both are serialized as given.
    ''' </summary>
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    ''' <summary>
    ''' A Nullable DateTime paired with lastModifiedDateFieldSpecified. The serializer writes it in
    ''' xsd:dateTime form only while that flag is True.
    ''' </summary>
    Private lastModifiedDateField As System.Nullable(Of System.DateTime)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Accepts any string; no list of allowed values is enforced here.
    ''' </summary>
    Private rowCauseField As String
    
    ''' <summary>
    ''' UserOrGroupId and UserRoleId exist only as strings in this class. FlowInterviewShare, by
    ''' contrast, also carries a UserOrGroup object.
    ''' </summary>
    Private userOrGroupIdField As String
    
    Private userRoleIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            ' Accessors in this class pass values straight through. Whatever the serializer read,
            ' including Nothing for an xsi:nil element, is exactly what callers get back.
            Return Me.accessLevelField
        End Get
        Set
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CanSubmit() As System.Nullable(Of Boolean)
        Get
            ' Returns the stored value whatever CanSubmitSpecified says. A value of Nothing can
            ' mean the element was absent from the input, in which case the flag is still False.
            Return Me.canSubmitField
        End Get
        Set
            ' Setting a value does not change CanSubmitSpecified. CanSubmit = True with the flag
            ' left False writes no CanSubmit element at all, so set both.
            Me.canSubmitField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CanSubmitSpecified() As Boolean
        Get
            ' The serializer finds this flag by its name, the value property's name plus
            ' "Specified". XmlIgnore keeps the flag itself out of the XML. Renaming CanSubmit
            ' without renaming this property breaks the pairing.
            Return Me.canSubmitFieldSpecified
        End Get
        Set
            ' Setting True while CanSubmit is Nothing makes the serializer write the element with
            ' xsi:nil="true", because the value property is IsNullable.
            Me.canSubmitFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            ' A User assigned here is serialized as a nested element holding that object's own
            ' members. LastModifiedById is not derived from it and must be set separately if both
            ' should be sent.
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' As with CanSubmit, assigning a date leaves LastModifiedDateSpecified unchanged. The
            ' date reaches the XML only after that flag is set to True.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            ' Setting this back to False drops the element from output while the stored date stays
            ' in memory.
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            ' Stored as text with no format or length check. An empty string is written as an
            ' empty element, whereas Nothing is written as an xsi:nil element.
            Me.userOrGroupIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRoleId() As String
        Get
            Return Me.userRoleIdField
        End Get
        Set
            Me.userRoleIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FolderedContentDocument
    Inherits sObject

    ''' <summary>
    ''' FolderedContentDocument pairs each related object with its id string:
    ''' ContentDocument/ContentDocumentId, CreatedBy/CreatedById, LastModifiedBy/LastModifiedById
    ''' and ParentContentFolder/ParentContentFolderId. The object side holds a nested record and the
    ''' id side a string, and the class keeps no link between them.
    ''' </summary>
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    ''' <summary>
    ''' Nullable(Of Integer) so that a size can be absent. With contentSizeFieldSpecified True and a
    ''' value of 0, an element containing 0 is written, which is not the same as leaving the flag
    ''' False and writing nothing.
    ''' </summary>
    Private contentSizeField As System.Nullable(Of Integer)
    
    Private contentSizeFieldSpecified As Boolean
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' CreatedDate follows the same value-plus-flag rule as ContentSize; a date stored with the
    ''' flag False is kept in memory but not written.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' FileExtension and FileType are independent strings; nothing derives one from the other or
    ''' from Title.
    ''' </summary>
    Private fileExtensionField As String
    
    Private fileTypeField As String
    
    ''' <summary>
    ''' IsDeleted and IsFolder can each be True, False or Nothing. Their Specified flags, not the
    ''' values, record whether the element was present when read.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private isFolderField As System.Nullable(Of Boolean)
    
    Private isFolderFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' ParentContentFolder holds a ContentFolder, which has its own ParentContentFolder. A chain of
    ''' folders therefore nests one element inside another, as deep as the objects are linked.
    ''' </summary>
    Private parentContentFolderField As ContentFolder
    
    Private parentContentFolderIdField As String
    
    ''' <summary>
    ''' SystemModstamp is a separate Nullable date with its own flag; it is not computed from
    ''' LastModifiedDate or CreatedDate.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Title is a plain string with no link to FileExtension or FileType.
    ''' </summary>
    Private titleField As String


    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ContentDocument() As ContentDocument
        Get
            ' Returns the nested ContentDocument exactly as stored; it is Nothing unless a caller
            ' or the serializer assigned one.
            Return Me.contentDocumentField
        End Get
        Set
            Me.contentDocumentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentId() As String
        Get
            Return Me.contentDocumentIdField
        End Get
        Set
            Me.contentDocumentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ContentSize() As System.Nullable(Of Integer)
        Get
            Return Me.contentSizeField
        End Get
        Set
            ' Bounded by the Integer range, -2,147,483,648 to 2,147,483,647. When reading, the
            ' serializer parses the element as an int and throws if the text is not one.
            Me.contentSizeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ContentSizeSpecified() As Boolean
        Get
            Return Me.contentSizeFieldSpecified
        End Get
        Set
            ' Set this to True together with ContentSize. When reading, the serializer sets it
            ' itself, so a deserialized record reports True whenever the ContentSize element was
            ' read.
            Me.contentSizeFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Assigning CreatedDate leaves CreatedDateSpecified as it was. A freshly built object
            ' therefore still omits the element until the flag is also set.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileExtension() As String
        Get
            Return Me.fileExtensionField
        End Get
        Set
            Me.fileExtensionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FileType() As String
        Get
            Return Me.fileTypeField
        End Get
        Set
            Me.fileTypeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Assigning False without IsDeletedSpecified = True writes nothing, the same output as
            ' never assigning it.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsFolder() As System.Nullable(Of Boolean)
        Get
            Return Me.isFolderField
        End Get
        Set
            ' IsFolder = True only reaches the XML once IsFolderSpecified is also True; the two
            ' setters do not call each other.
            Me.isFolderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsFolderSpecified() As Boolean
        Get
            Return Me.isFolderFieldSpecified
        End Get
        Set
            ' The serializer clears nothing on its own. A flag set to True stays True until a
            ' caller resets it, even if IsFolder is later set to Nothing, in which case an xsi:nil
            ' element is written.
            Me.isFolderFieldSpecified = value
        End Set
    End Property
   
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentContentFolder() As ContentFolder
        Get
            Return Me.parentContentFolderField
        End Get
        Set
            ' Storing a ContentFolder here does not fill in ParentContentFolderId. If only the id
            ' is to be sent, leave this as Nothing, which still writes an xsi:nil element for it.
            Me.parentContentFolderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentContentFolderId() As String
        Get
            Return Me.parentContentFolderIdField
        End Get
        Set
            Me.parentContentFolderIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is stored as given and never refreshed by this class; any update
            ' comes from a caller or from deserialization.
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Follows the same pairing rule as the other Specified flags; False keeps
            ' SystemModstamp out of the output.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property Title() As String
        Get
            Return Me.titleField
        End Get
        Set
            ' Title is written as-is; an empty string and Nothing produce different XML, an empty
            ' element versus xsi:nil.
            Me.titleField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentFolder
    Inherits sObject
    
    ''' <summary>
    ''' ContentFolderLinks holds a QueryResult that is written as a single nested element. It is
    ''' Nothing until assigned or read.
    ''' </summary>
    Private contentFolderLinksField As QueryResult
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' CurrencyIsoCode appears on ContentFolder and FlowRecordRelation but not on
    ''' FolderedContentDocument or ForecastShare. It is a plain string with no check on the code.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Self-referential: ParentContentFolder is another ContentFolder. If a chain loops back to a
    ''' folder that is already being written, XmlSerializer detects the circular reference and
    ''' throws instead of writing.
    ''' </summary>
    Private parentContentFolderField As ContentFolder
    
    Private parentContentFolderIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a nested UserRecordAccess object; it is serialized as a child element and gets no
    ''' Specified flag, because it is a reference type.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property ContentFolderLinks() As QueryResult
        Get
            ' Returns the QueryResult reference as stored, so changes made through it by a caller
            ' are seen by this folder.
            Return Me.contentFolderLinksField
        End Get
        Set
            Me.contentFolderLinksField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Same rule as the other Nullable dates: pair the assignment with CreatedDateSpecified
            ' = True for the value to be written.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' The serializer sets this to True on reading a CreatedDate element and leaves it
            ' False otherwise.
            Me.createdDateFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            ' Any string is accepted, including Nothing, which serializes as xsi:nil.
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' IsDeleted is Nullable, so Nothing is a valid state distinct from False.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' Reset to False to keep IsDeleted out of the output without clearing its stored
            ' value.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
   
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Name is written as a Name element; it is not checked against the folder's parent or
            ' its links.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentContentFolder() As ContentFolder
        Get
            Return Me.parentContentFolderField
        End Get
        Set
            ' ContentFolder is a class, so this stores a reference. Later changes to the assigned
            ' folder, including to its own parent, show up when this folder is serialized.
            Me.parentContentFolderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentContentFolderId() As String
        Get
            Return Me.parentContentFolderIdField
        End Get
        Set
            ' ParentContentFolderId is independent of ParentContentFolder; the two can disagree,
            ' and both are sent as they stand.
            Me.parentContentFolderIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp needs SystemModstampSpecified = True to be written.
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' This flag exists only for the serializer's benefit; it is never written as an
            ' element itself.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Stores the UserRecordAccess reference unchanged; Nothing produces an xsi:nil
            ' element.
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FlowRecordRelation
    Inherits sObject
    
    ''' <summary>
    ''' FlowRecordRelation joins a FlowInterview (Parent/ParentId) to a Contract
    ''' (RelatedRecord/RelatedRecordId). Each link is stored twice, as an object and as an id
    ''' string, with no check that the two agree.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Carries a currency code string, as ContentFolder does, with no validation.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Parent is a full FlowInterview, so serializing a relation also writes every member of that
    ''' interview that has a value, including its RecordRelations.
    ''' </summary>
    Private parentField As FlowInterview
    
    Private parentIdField As String
    
    ''' <summary>
    ''' RelatedRecord is typed as Contract, so only a Contract or a subclass of it can be assigned
    ''' here. A related record of any other type can be referenced only through RelatedRecordId.
    ''' </summary>
    Private relatedRecordField As Contract
    
    Private relatedRecordIdField As String
    
    ''' <summary>
    ''' SystemModstamp follows the value-plus-flag pairing, with systemModstampFieldSpecified
    ''' deciding output.
    ''' </summary>
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' UserRecordAccess is a nested object written as a child element when set, and as xsi:nil when
    ''' Nothing.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' CreatedDate without CreatedDateSpecified = True is not written.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Set to True when a CreatedDate element is read; otherwise it stays False.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
   
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' Nothing, False and True are three distinct stored states; output depends on
            ' IsDeletedSpecified.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' Setting LastModifiedDate alone leaves the element out of the XML until
            ' LastModifiedDateSpecified is True.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
   
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            ' Name is a free-form string on this record; nothing builds it from Parent or
            ' RelatedRecord.
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As FlowInterview
        Get
            Return Me.parentField
        End Get
        Set
            ' Assigning a FlowInterview does not set ParentId; callers that send both must keep
            ' them consistent themselves.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            ' ParentId is text only, so any value is accepted here without lookup.
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecord() As Contract
        Get
            Return Me.relatedRecordField
        End Get
        Set
            ' Only a Contract can be assigned; for example, storing one with RelatedRecordId left
            ' as Nothing writes the full Contract element beside an xsi:nil RelatedRecordId
            ' element.
            Me.relatedRecordField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RelatedRecordId() As String
        Get
            Return Me.relatedRecordIdField
        End Get
        Set
            ' RelatedRecordId is stored unchanged and is not cleared when RelatedRecord changes.
            Me.relatedRecordIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is kept exactly as assigned or read.
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Stores the UserRecordAccess reference given; Nothing is allowed.
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FlowInterview
    Inherits sObject
    
    ''' <summary>
    ''' FlowInterview combines descriptive strings (CurrentElement, Guid, InterviewLabel,
    ''' PauseLabel, Name) with audit fields and an Owner of type Name. RecordRelations, held as a
    ''' QueryResult, is its only member that can carry related records.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' CurrentElement is free text updated only by callers or by deserialization.
    ''' </summary>
    Private currentElementField As String
    
    ''' <summary>
    ''' Guid is a String, not System.Guid, so any text is accepted and written unchanged; no format
    ''' is parsed or checked.
    ''' </summary>
    Private guidField As String
    
    Private interviewLabelField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Owner is typed Name and is separate from the String property Name; OwnerId is kept beside it
    ''' as text.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' PauseLabel is a plain string, Nothing until set or read.
    ''' </summary>
    Private pauseLabelField As String
    
    ''' <summary>
    ''' RecordRelations holds a QueryResult that is serialized as a nested element beneath the
    ''' interview.
    ''' </summary>
    Private recordRelationsField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedBy() As User
        Get
            Return Me.createdByField
        End Get
        Set
            Me.createdByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedById() As String
        Get
            Return Me.createdByIdField
        End Get
        Set
            Me.createdByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Remember to set CreatedDateSpecified as well, or the date stays out of the output.
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' The serializer sets this when reading; callers set it when building a record to
            ' send.
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrentElement() As String
        Get
            Return Me.currentElementField
        End Get
        Set
            Me.currentElementField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Guid() As String
        Get
            Return Me.guidField
        End Get
        Set
            ' Any string is stored, including one that is not a well-formed GUID.
            Me.guidField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InterviewLabel() As String
        Get
            Return Me.interviewLabelField
        End Get
        Set
            Me.interviewLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            ' IsDeleted needs IsDeletedSpecified = True to appear in the XML.
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            Me.isDeletedFieldSpecified = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' A date set here is written only when LastModifiedDateSpecified is True.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
  
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            ' Setting Owner leaves OwnerId unchanged, and the reverse holds too.
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PauseLabel() As String
        Get
            Return Me.pauseLabelField
        End Get
        Set
            ' Stored as-is; an empty string writes an empty element.
            Me.pauseLabelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property RecordRelations() As QueryResult
        Get
            Return Me.recordRelationsField
        End Get
        Set
            ' Replaces the whole QueryResult reference; earlier contents are not merged.
            Me.recordRelationsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            ' SystemModstamp is written only with its Specified flag set.
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            ' Nothing here writes an xsi:nil UserRecordAccess element.
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FlowInterviewShare
    Inherits sObject
    
    ''' <summary>
    ''' FlowInterviewShare links a FlowInterview (Parent/ParentId) to a user or group
    ''' (UserOrGroup/UserOrGroupId), with AccessLevel and RowCause strings. Compared with
    ''' ForecastShare, it adds IsDeleted and the object-typed Parent and UserOrGroup, and drops
    ''' CanSubmit and UserRoleId.
    ''' </summary>
    Private accessLevelField As String
    
    ''' <summary>
    ''' IsDeleted is Nullable and paired with isDeletedFieldSpecified in the same way as the other
    ''' flags.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Parent is a full FlowInterview, so serializing a share also serializes that interview's
    ''' members that have values.
    ''' </summary>
    Private parentField As FlowInterview
    
    Private parentIdField As String
    
    Private rowCauseField As String
    
    ''' <summary>
    ''' UserOrGroup is typed Name, kept apart from UserOrGroupId, which is text.
    ''' </summary>
    Private userOrGroupField As Name
    
    Private userOrGroupIdField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccessLevel() As String
        Get
            Return Me.accessLevelField
        End Get
        Set
            ' AccessLevel accepts any string; no list of allowed values is applied here.
            Me.accessLevelField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property IsDeletedSpecified() As Boolean
        Get
            Return Me.isDeletedFieldSpecified
        End Get
        Set
            ' False keeps IsDeleted out of the output even if a value is stored.
            Me.isDeletedFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            ' LastModifiedDate needs LastModifiedDateSpecified = True to be written.
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As FlowInterview
        Get
            Return Me.parentField
        End Get
        Set
            ' Assigning Parent does not set ParentId; both are sent as they stand.
            Me.parentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RowCause() As String
        Get
            Return Me.rowCauseField
        End Get
        Set
            ' RowCause is free text, stored and written unchanged.
            Me.rowCauseField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroup() As Name
        Get
            Return Me.userOrGroupField
        End Get
        Set
            ' Storing a Name object here leaves UserOrGroupId untouched.
            Me.userOrGroupField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserOrGroupId() As String
        Get
            Return Me.userOrGroupIdField
        End Get
        Set
            ' UserOrGroupId is text with no format check.
            Me.userOrGroupIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FlexQueueItem
    Inherits sObject
    
    ''' <summary>
    ''' FlexQueueItem holds an AsyncApexJob object and its id, a separate FlexQueueItemId string, a
    ''' JobPosition and a JobType. It is the only class in this file with no date or user fields.
    ''' </summary>
    Private asyncApexJobField As AsyncApexJob
    
    Private asyncApexJobIdField As String
    
    Private flexQueueItemIdField As String
    
    ''' <summary>
    ''' JobPosition is a Nullable Integer with a Specified flag. For example, JobPosition = 0 with
    ''' the flag False writes nothing, while the same value with the flag True writes a JobPosition
    ''' element containing 0.
    ''' </summary>
    Private jobPositionField As System.Nullable(Of Integer)
    
    Private jobPositionFieldSpecified As Boolean
    
    ''' <summary>
    ''' JobType is a plain string, not checked against the AsyncApexJob it sits beside.
    ''' </summary>
    Private jobTypeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property AsyncApexJob() As AsyncApexJob
        Get
            Return Me.asyncApexJobField
        End Get
        Set
            ' Assigning AsyncApexJob does not fill in AsyncApexJobId; each is written separately.
            Me.asyncApexJobField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property AsyncApexJobId() As String
        Get
            Return Me.asyncApexJobIdField
        End Get
        Set
            ' AsyncApexJobId is stored as text and is not compared with the AsyncApexJob object's
            ' contents.
            Me.asyncApexJobIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property FlexQueueItemId() As String
        Get
            Return Me.flexQueueItemIdField
        End Get
        Set
            ' FlexQueueItemId is a separate string field, with no link to AsyncApexJobId.
            Me.flexQueueItemIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property JobPosition() As System.Nullable(Of Integer)
        Get
            Return Me.jobPositionField
        End Get
        Set
            ' Values must fit in an Integer; setting one does not set JobPositionSpecified.
            Me.jobPositionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property JobPositionSpecified() As Boolean
        Get
            Return Me.jobPositionFieldSpecified
        End Get
        Set
            ' Set to True on reading a JobPosition element; a caller must set it before sending a
            ' position.
            Me.jobPositionFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> _
    Public Property JobType() As String
        Get
            Return Me.jobTypeField
        End Get
        Set
            ' JobType is written as given, and Nothing becomes an xsi:nil element.
            Me.jobTypeField = value
        End Set
    End Property
End Class

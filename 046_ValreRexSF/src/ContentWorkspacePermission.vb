' Holds one workspace permission record as plain data for XmlSerializer, in the enterprise SOAP
' namespace given on the type. Each permission is a Nullable Boolean paired with an XmlIgnore'd
' Specified flag, so a single flag can be True, False, Nothing or left out of the XML entirely.
' The accessors only store and return values. No rule ties one permission to another, and any
' combination is accepted. Creator and modifier are each stored as both a User reference and an Id
' string, which are never synchronized.
Option Strict Off
Option Explicit On

Imports System

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ContentWorkspacePermission
    Inherits sObject
    
    ''' <summary>
    ''' Assigning createdByField does not update createdByIdField, and the reverse is also true. A
    ''' record serialized with only one of them set sends the other as a nil element.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Creation and modification dates each depend on their Specified flag for emission. Example: a
    ''' LastModifiedDate holding a value with LastModifiedDateSpecified False produces no
    ''' LastModifiedDate element at all.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' descriptionField and nameField are strings without Specified flags. With IsNullable true
    ''' they are always written, as text or as xsi:nil.
    ''' </summary>
    Private descriptionField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    ''' <summary>
    ''' Each permission flag works the same way. Example: to send a record that changes only
    ''' AddComment, set PermissionsAddComment to True and PermissionsAddCommentSpecified to True.
    ''' Every other flag stays unspecified and is left out of the XML.
    ''' </summary>
    Private permissionsAddCommentField As System.Nullable(Of Boolean)
    
    Private permissionsAddCommentFieldSpecified As Boolean
    
    ''' <summary>
    ''' False and "not specified" are different. PermissionsAddContent set to False with its
    ''' Specified flag True sends an explicit false element. With the flag False, no element is
    ''' sent, whatever the value.
    ''' </summary>
    Private permissionsAddContentField As System.Nullable(Of Boolean)
    
    Private permissionsAddContentFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nothing with the Specified flag True sends an xsi:nil element for PermissionsAddContentOBO.
    ''' This is a third outcome, distinct from both true and false.
    ''' </summary>
    Private permissionsAddContentOBOField As System.Nullable(Of Boolean)
    
    Private permissionsAddContentOBOFieldSpecified As Boolean
    
    ''' <summary>
    ''' After deserialization, a missing PermissionsArchiveContent element leaves the value Nothing
    ''' and the flag False. Reading code should test the flag or HasValue before using .Value, which
    ''' throws on an empty Nullable.
    ''' </summary>
    Private permissionsArchiveContentField As System.Nullable(Of Boolean)
    
    Private permissionsArchiveContentFieldSpecified As Boolean
    
    Private permissionsChatterSharingField As System.Nullable(Of Boolean)
    
    Private permissionsChatterSharingFieldSpecified As Boolean
    
    ''' <summary>
    ''' PermissionsDeleteContent is stored independently of PermissionsAddContent. The class lets
    ''' delete be granted while add is denied or unspecified, so any consistency between flags must
    ''' be enforced by callers.
    ''' </summary>
    Private permissionsDeleteContentField As System.Nullable(Of Boolean)
    
    Private permissionsDeleteContentFieldSpecified As Boolean
    
    Private permissionsDeliverContentField As System.Nullable(Of Boolean)
    
    Private permissionsDeliverContentFieldSpecified As Boolean
    
    Private permissionsFeatureContentField As System.Nullable(Of Boolean)
    
    Private permissionsFeatureContentFieldSpecified As Boolean
    
    ''' <summary>
    ''' PermissionsManageWorkspace is an ordinary flag in this class. Setting it to True does not
    ''' set or imply any other permission flag here.
    ''' </summary>
    Private permissionsManageWorkspaceField As System.Nullable(Of Boolean)
    
    Private permissionsManageWorkspaceFieldSpecified As Boolean
    
    ''' <summary>
    ''' The two comment flags are also unlinked: PermissionsModifyComments can be True while
    ''' PermissionsViewComments is False or unspecified, and both are sent exactly as stored.
    ''' </summary>
    Private permissionsModifyCommentsField As System.Nullable(Of Boolean)
    
    Private permissionsModifyCommentsFieldSpecified As Boolean
    
    Private permissionsOrganizeFileAndFolderField As System.Nullable(Of Boolean)
    
    Private permissionsOrganizeFileAndFolderFieldSpecified As Boolean
    
    Private permissionsTagContentField As System.Nullable(Of Boolean)
    
    Private permissionsTagContentFieldSpecified As Boolean
    
    ''' <summary>
    ''' PermissionsViewComments is the last flag pair. Like the others, its Specified field starts
    ''' False on a new object, so a freshly built record sends none of its permissions until each
    ''' flag is marked specified.
    ''' </summary>
    Private permissionsViewCommentsField As System.Nullable(Of Boolean)
    
    Private permissionsViewCommentsFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' typeField backs the bracketed [Type] property. The brackets are needed only because Type is
    ''' a Visual Basic keyword.
    ''' </summary>
    Private typeField As String
    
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
            Me.createdDateField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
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
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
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
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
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
    Public Property PermissionsAddComment() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsAddCommentField
        End Get
        Set
            Me.permissionsAddCommentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsAddCommentSpecified() As Boolean
        Get
            Return Me.permissionsAddCommentFieldSpecified
        End Get
        Set
            Me.permissionsAddCommentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsAddContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsAddContentField
        End Get
        Set
            Me.permissionsAddContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsAddContentSpecified() As Boolean
        Get
            Return Me.permissionsAddContentFieldSpecified
        End Get
        Set
            Me.permissionsAddContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsAddContentOBO() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsAddContentOBOField
        End Get
        Set
            Me.permissionsAddContentOBOField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsAddContentOBOSpecified() As Boolean
        Get
            Return Me.permissionsAddContentOBOFieldSpecified
        End Get
        Set
            Me.permissionsAddContentOBOFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsArchiveContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsArchiveContentField
        End Get
        Set
            Me.permissionsArchiveContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsArchiveContentSpecified() As Boolean
        Get
            Return Me.permissionsArchiveContentFieldSpecified
        End Get
        Set
            Me.permissionsArchiveContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsChatterSharing() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsChatterSharingField
        End Get
        Set
            Me.permissionsChatterSharingField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsChatterSharingSpecified() As Boolean
        Get
            Return Me.permissionsChatterSharingFieldSpecified
        End Get
        Set
            Me.permissionsChatterSharingFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsDeleteContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsDeleteContentField
        End Get
        Set
            Me.permissionsDeleteContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsDeleteContentSpecified() As Boolean
        Get
            Return Me.permissionsDeleteContentFieldSpecified
        End Get
        Set
            Me.permissionsDeleteContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsDeliverContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsDeliverContentField
        End Get
        Set
            Me.permissionsDeliverContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsDeliverContentSpecified() As Boolean
        Get
            Return Me.permissionsDeliverContentFieldSpecified
        End Get
        Set
            Me.permissionsDeliverContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsFeatureContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsFeatureContentField
        End Get
        Set
            Me.permissionsFeatureContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsFeatureContentSpecified() As Boolean
        Get
            Return Me.permissionsFeatureContentFieldSpecified
        End Get
        Set
            Me.permissionsFeatureContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsManageWorkspace() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsManageWorkspaceField
        End Get
        Set
            Me.permissionsManageWorkspaceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsManageWorkspaceSpecified() As Boolean
        Get
            Return Me.permissionsManageWorkspaceFieldSpecified
        End Get
        Set
            Me.permissionsManageWorkspaceFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsModifyComments() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsModifyCommentsField
        End Get
        Set
            Me.permissionsModifyCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsModifyCommentsSpecified() As Boolean
        Get
            Return Me.permissionsModifyCommentsFieldSpecified
        End Get
        Set
            Me.permissionsModifyCommentsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsOrganizeFileAndFolder() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsOrganizeFileAndFolderField
        End Get
        Set
            Me.permissionsOrganizeFileAndFolderField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsOrganizeFileAndFolderSpecified() As Boolean
        Get
            Return Me.permissionsOrganizeFileAndFolderFieldSpecified
        End Get
        Set
            Me.permissionsOrganizeFileAndFolderFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsTagContent() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsTagContentField
        End Get
        Set
            Me.permissionsTagContentField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsTagContentSpecified() As Boolean
        Get
            Return Me.permissionsTagContentFieldSpecified
        End Get
        Set
            Me.permissionsTagContentFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsViewComments() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsViewCommentsField
        End Get
        Set
            Me.permissionsViewCommentsField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsViewCommentsSpecified() As Boolean
        Get
            ' XmlIgnore hides this flag from the XML. Only the serializer's own write decision
            ' reads it, and reading incoming XML sets it.
            Return Me.permissionsViewCommentsFieldSpecified
        End Get
        Set
            Me.permissionsViewCommentsFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SystemModstampSpecified() As Boolean
        Get
            Return Me.systemModstampFieldSpecified
        End Get
        Set
            ' Assigning the SystemModstamp flag True while the date is Nothing makes the next
            ' serialization emit a nil SystemModstamp element.
            Me.systemModstampFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property [Type]() As String
        Get
            ' No ElementName is given, so the element is named after the property, Type. Any
            ' string assigned, including Nothing as xsi:nil, is written under that name.
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

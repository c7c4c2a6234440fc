' Describes one field-level permission entry under a permission set, exchanged via XmlSerializer.
' The entry is identified by the Field and SobjectType strings. It is tied to its owner through
' both a PermissionSet object and a ParentId string, which are stored separately. Read and edit
' rights are independent Nullable Booleans, each with its own Specified flag, so the class
' enforces no relation between them.
Option Strict Off
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FieldPermissions
    Inherits sObject
    
    Private fieldField As String
    
    ''' <summary>
    ''' Parent and ParentId are set independently, and filling the PermissionSet object does not
    ''' fill ParentId. Code that sends a change must set whichever of the two the message needs.
    ''' </summary>
    Private parentField As PermissionSet
    
    Private parentIdField As String
    
    ''' <summary>
    ''' Three states: True, False or Nothing. With PermissionsEditSpecified False, none of them is
    ''' written.
    ''' </summary>
    Private permissionsEditField As System.Nullable(Of Boolean)
    
    Private permissionsEditFieldSpecified As Boolean
    
    Private permissionsReadField As System.Nullable(Of Boolean)
    
    Private permissionsReadFieldSpecified As Boolean
    
    Private sobjectTypeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Field() As String
        Get
            Return Me.fieldField
        End Get
        Set
            Me.fieldField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As PermissionSet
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
    ''' Nothing in the setter ties edit to read, so PermissionsEdit True alongside PermissionsRead
    ''' False is stored and sent as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsEdit() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsEditField
        End Get
        Set
            Me.permissionsEditField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsEditSpecified() As Boolean
        Get
            Return Me.permissionsEditFieldSpecified
        End Get
        Set
            Me.permissionsEditFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PermissionsRead() As System.Nullable(Of Boolean)
        Get
            Return Me.permissionsReadField
        End Get
        Set
            Me.permissionsReadField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer sets this True whenever an incoming message carries PermissionsRead. On write,
    ''' it emits PermissionsRead only while this is True.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PermissionsReadSpecified() As Boolean
        Get
            Return Me.permissionsReadFieldSpecified
        End Get
        Set
            Me.permissionsReadFieldSpecified = value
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
    ''' Same Specified pairing as the permission flags, here deciding whether SystemModstamp is
    ''' sent.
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

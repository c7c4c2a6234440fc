' Represents one membership record that ties a ContentWorkspace, a ContentWorkspacePermission and
' a member together, as plain data that XmlSerializer reads and writes in the namespace declared
' on the type. Each link is stored twice, as an object reference and as an Id string, and the
' simple accessors never reconcile the two. CreatedDate is the only member with a Specified
' companion, so every other property is always written, either with a value or as xsi:nil.
Option Strict Off
Option Explicit On

Imports System

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ContentWorkspaceMember
    Inherits sObject
    
    ''' <summary>
    ''' Typed as the ContentWorkspace class declared above. That class carries its own QueryResult
    ''' of members, so a graph assembled by hand can nest a workspace inside a member, and the
    ''' serializer writes whatever depth is assigned.
    ''' </summary>
    Private contentWorkspaceField As ContentWorkspace
    
    Private contentWorkspaceIdField As String
    
    ''' <summary>
    ''' contentWorkspacePermissionField and contentWorkspacePermissionIdField can disagree. Setting
    ''' a permission object does not fill in the Id, so a record sent with only the object set still
    ''' carries a nil ContentWorkspacePermissionId element.
    ''' </summary>
    Private contentWorkspacePermissionField As ContentWorkspacePermission
    
    Private contentWorkspacePermissionIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' memberField is typed Name, not String. MemberId and MemberType are separate strings that are
    ''' not derived from it or checked against it.
    ''' </summary>
    Private memberField As Name
    
    Private memberIdField As String
    
    Private memberTypeField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspace() As ContentWorkspace
        Get
            Return Me.contentWorkspaceField
        End Get
        Set
            Me.contentWorkspaceField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspaceId() As String
        Get
            Return Me.contentWorkspaceIdField
        End Get
        Set
            Me.contentWorkspaceIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspacePermission() As ContentWorkspacePermission
        Get
            Return Me.contentWorkspacePermissionField
        End Get
        Set
            Me.contentWorkspacePermissionField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentWorkspacePermissionId() As String
        Get
            Return Me.contentWorkspacePermissionIdField
        End Get
        Set
            Me.contentWorkspacePermissionIdField = value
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
            ' The serializer sets this flag to True when reading a CreatedDate element. Code that
            ' creates a member record to send must set it itself, or the date is omitted.
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Member() As Name
        Get
            Return Me.memberField
        End Get
        Set
            Me.memberField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberId() As String
        Get
            Return Me.memberIdField
        End Get
        Set
            Me.memberIdField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberType() As String
        Get
            ' MemberType returns the stored string unchanged. No allowed set of values is
            ' enforced, so any text assigned is sent as-is.
            Return Me.memberTypeField
        End Get
        Set
            Me.memberTypeField = value
        End Set
    End Property
End Class

' Holds one group membership record as an XmlSerializer property bag in the sobject enterprise
' namespace. It links a member User to a CollaborationGroup, each stored both as an Id string and
' as an embedded object. Each accessor only passes its field through. Dates are Nullable and are
' written only when their ignored Specified flag is True. An embedded CollaborationGroup can reach
' Announcement and back, so a graph being written must be kept free of loops.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

''' <summary>
''' Serializable, DebuggerStepThrough and DesignerCategory("code") affect runtime serialization,
''' debugging and the designer only. XmlType sets the element namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CollaborationGroupMember
    Inherits sObject
    
    ''' <summary>
    ''' Embedded group object. If it carries an Announcement whose Parent points back to the group,
    ''' writing this member fails on the cycle.
    ''' </summary>
    Private collaborationGroupField As CollaborationGroup
    
    ''' <summary>
    ''' Id form of the same group link. It is not checked against collaborationGroupField.
    ''' </summary>
    Private collaborationGroupIdField As String
    
    ''' <summary>
    ''' Role as free text. Any value is accepted and written unchanged.
    ''' </summary>
    Private collaborationRoleField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Written only with createdDateFieldSpecified True. The setter leaves that flag alone.
    ''' </summary>
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Paired with lastFeedAccessDateFieldSpecified under the usual rule: a stored date with the
    ''' flag False is not sent.
    ''' </summary>
    Private lastFeedAccessDateField As Nullable(Of Date)
    
    Private lastFeedAccessDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private memberField As User
    
    Private memberIdField As String
    
    Private networkIdField As String
    
    Private notificationFrequencyField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' IsNullable:=true writes Nothing as a nil element, so a member without an embedded group
    ''' still produces a CollaborationGroup element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CollaborationGroup() As CollaborationGroup
        Get
            Return Me.collaborationGroupField
        End Get
        Set
            Me.collaborationGroupField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CollaborationGroupId() As String
        Get
            Return Me.collaborationGroupIdField
        End Get
        Set
            Me.collaborationGroupIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CollaborationRole() As String
        Get
            Return Me.collaborationRoleField
        End Get
        Set
            Me.collaborationRoleField = value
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
    Public Property CreatedDate() As Nullable(Of Date)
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
    ''' Assign LastFeedAccessDateSpecified = True together with this value, or the date stays local.
    ''' A value read from XML arrives with the flag already True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastFeedAccessDate() As Nullable(Of Date)
        Get
            Return Me.lastFeedAccessDateField
        End Get
        Set
            Me.lastFeedAccessDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastFeedAccessDateSpecified() As Boolean
        Get
            Return Me.lastFeedAccessDateFieldSpecified
        End Get
        Set
            Me.lastFeedAccessDateFieldSpecified = value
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
    ''' The member User object and MemberId are stored separately. Replacing the member means
    ''' setting both if both are sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Member() As User
        Get
            Return Me.memberField
        End Get
        Set
            Me.memberField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MemberId() As String
        Get
            Return Me.memberIdField
        End Get
        Set
            Me.memberIdField = value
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
    ''' Frequency as an unchecked string, passed through as is.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotificationFrequency() As String
        Get
            Return Me.notificationFrequencyField
        End Get
        Set
            Me.notificationFrequencyField = value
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
    ''' The serializer links this flag to SystemModstamp by name and keeps the flag itself out of
    ''' the XML.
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

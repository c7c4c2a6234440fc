' Holds one request to join a CollaborationGroup as an XmlSerializer property bag in the sobject
' enterprise namespace. The group, the requester and the editing users are each stored as an Id
' string and as an embedded object, with no synchronisation between the two forms. Status and
' ResponseMessage are plain strings. Dates are Nullable and are written only when their ignored
' Specified flag is True. Each accessor only reads or writes its own field.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

''' <summary>
''' These attributes enable runtime serialization, debugger step-over and code view in the designer.
''' XmlType sets the element namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class CollaborationGroupMemberRequest
    Inherits sObject
    
    ''' <summary>
    ''' The embedded group can lead back to itself through its Announcement, and XmlSerializer
    ''' refuses to write such a loop.
    ''' </summary>
    Private collaborationGroupField As CollaborationGroup
    
    Private collaborationGroupIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The requester object, kept apart from requesterIdField. Either can be Nothing while the
    ''' other is set.
    ''' </summary>
    Private requesterField As User
    
    Private requesterIdField As String
    
    Private responseMessageField As String
    
    ''' <summary>
    ''' Status as raw text with no allowed-value check. Nothing is written as a nil element.
    ''' </summary>
    Private statusField As String
    
    Private systemModstampField As Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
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
    ''' Like the other dates here, CreatedDate needs CreatedDateSpecified = True before a write. The
    ''' setter never sets the flag.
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
    ''' IsNullable:=true means a missing requester still produces a Requester element, marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Requester() As User
        Get
            Return Me.requesterField
        End Get
        Set
            Me.requesterField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequesterId() As String
        Get
            Return Me.requesterIdField
        End Get
        Set
            Me.requesterIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text, stored and written unchanged. An empty string and Nothing produce different XML:
    ''' an empty element versus a nil one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ResponseMessage() As String
        Get
            Return Me.responseMessageField
        End Get
        Set
            Me.responseMessageField = value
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
    ''' Last Specified flag of the class. It stays False until code sets it or a SystemModstamp
    ''' element is parsed.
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

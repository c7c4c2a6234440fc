' Carries one history record for XmlSerializer: a field-name string, an old and a new value of any
' type, the creator, and a link to a WorkBadgeDefinition. Like the other sObject types here, it is
' a set of unchecked property wrappers, with Specified flags gating its two Nullable members and
' nil elements standing in for Nothing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class WorkBadgeDefinitionHistory
    Inherits sObject
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' newValueField and oldValueField are typed Object so values of different types can travel in
    ''' them; on write the serializer tags the element with an xsi:type for the runtime type, and on
    ''' read an element with no xsi:type comes back as an array of XmlNode rather than a typed
    ''' value, so callers should check the runtime type before casting.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
    ''' <summary>
    ''' workBadgeDefinitionField and workBadgeDefinitionIdField are separate; setting the object
    ''' leaves the Id unchanged.
    ''' </summary>
    Private workBadgeDefinitionField As WorkBadgeDefinition
    
    Private workBadgeDefinitionIdField As String
    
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
    
    ''' <summary>
    ''' A free String; nothing checks its content.
    ''' </summary>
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
    
    ''' <summary>
    ''' Assigning a type the serializer does not know, such as a custom class not declared to it,
    ''' makes serialization fail with InvalidOperationException when the object is written, not when
    ''' it is assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NewValue() As Object
        Get
            Return Me.newValueField
        End Get
        Set
            Me.newValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OldValue() As Object
        Get
            Return Me.oldValueField
        End Get
        Set
            Me.oldValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkBadgeDefinition() As WorkBadgeDefinition
        Get
            Return Me.workBadgeDefinitionField
        End Get
        Set
            Me.workBadgeDefinitionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property WorkBadgeDefinitionId() As String
        Get
            Return Me.workBadgeDefinitionIdField
        End Get
        Set
            Me.workBadgeDefinitionIdField = value
        End Set
    End Property
End Class

' Ties a content folder to a parent entity id as a serializable record extending sObject, for
' XmlSerializer in the namespace set on the class. The properties only store and return their
' fields. IsDeleted is the only one with a Specified flag, so it is written only after
' IsDeletedSpecified is set to True.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentFolderLink
    Inherits sObject
    
    ''' <summary>
    ''' ContentFolder and ContentFolderId are held separately and never synchronized, so callers
    ''' must keep them consistent.
    ''' </summary>
    Private contentFolderField As ContentFolder
    
    Private contentFolderIdField As String
    
    ''' <summary>
    ''' EnableFolderStatus is kept as a plain string, so any text passes through unchecked.
    ''' </summary>
    Private enableFolderStatusField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Unlike the folder, the parent entity is held only as an id string, with no related object
    ''' property.
    ''' </summary>
    Private parentEntityIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentFolder() As ContentFolder
        Get
            Return Me.contentFolderField
        End Get
        Set
            Me.contentFolderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentFolderId() As String
        Get
            Return Me.contentFolderIdField
        End Get
        Set
            Me.contentFolderIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EnableFolderStatus() As String
        Get
            Return Me.enableFolderStatusField
        End Get
        Set
            Me.enableFolderStatusField = value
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
    
    ''' <summary>
    ''' The serializer recognizes this property by its name, and XmlIgnore stops it from appearing
    ''' as an element of its own.
    ''' </summary>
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
    Public Property ParentEntityId() As String
        Get
            Return Me.parentEntityIdField
        End Get
        Set
            Me.parentEntityIdField = value
        End Set
    End Property
End Class

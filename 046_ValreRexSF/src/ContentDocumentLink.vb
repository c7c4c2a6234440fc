' Represents a link record between a content document and another entity, shaped for XmlSerializer
' under the namespace set on the class. It extends sObject, whose members are serialized ahead of
' these. Each property only stores or returns its backing field. IsDeleted and SystemModstamp use
' the Specified pattern: the element is written only while its flag is True, and reading XML that
' contains the element sets the flag.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDocumentLink
    Inherits sObject
    
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' LinkedEntity is typed Name while LinkedEntityId holds a plain id string. The two are
    ''' independent fields, so nothing checks that the object and the id refer to the same record.
    ''' </summary>
    Private linkedEntityField As Name
    
    Private linkedEntityIdField As String
    
    ''' <summary>
    ''' ShareType and Visibility are free strings, and no set of allowed values is enforced here, so
    ''' any text that is set is written as-is.
    ''' </summary>
    Private shareTypeField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Setting SystemModstamp alone does not set this flag, so a timestamp assigned without
    ''' SystemModstampSpecified = True is silently dropped from the outgoing XML.
    ''' </summary>
    Private systemModstampFieldSpecified As Boolean
    
    Private visibilityField As String
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing ContentDocument serialize as an element carrying
    ''' xsi:nil="true" instead of being left out.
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
    Public Property LinkedEntity() As Name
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
    Public Property ShareType() As String
        Get
            Return Me.shareTypeField
        End Get
        Set
            Me.shareTypeField = value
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
    ''' XmlIgnore keeps this flag from becoming an XML element of its own. XmlSerializer finds it
    ''' only by its name, which is the property name plus Specified.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Visibility() As String
        Get
            Return Me.visibilityField
        End Get
        Set
            Me.visibilityField = value
        End Set
    End Property
End Class

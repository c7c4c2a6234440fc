' Holds one change-history record for a content document as a plain set of properties that
' XmlSerializer reads from and writes to XML in the namespace set on the class. Each public
' property wraps one private field with no checks, so values pass unchanged between XML elements
' and fields. Reference values that are Nothing are written as elements marked xsi:nil.
' CreatedDate and IsDeleted are written only when their matching Specified flag is True, so a
' caller must set both the value and the flag before sending.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


''' <summary>
''' Serializable lets runtime serialization copy the private fields, and DebuggerStepThrough makes
''' the debugger skip over these one-line accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDocumentHistory
    Inherits sObject
    
    ''' <summary>
    ''' The ContentDocument object and the ContentDocumentId string are stored separately, and
    ''' setting one never changes the other, so a caller who changes the linked document must keep
    ''' both consistent.
    ''' </summary>
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' XmlSerializer reads this flag through CreatedDateSpecified. When it is False, the
    ''' CreatedDate element is left out even if a value is set, and deserializing sets it to True
    ''' when the element is present.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private fieldField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' NewValue and OldValue are typed Object, so the serializer writes an xsi:type attribute
    ''' naming the runtime type, and assigning a type it cannot map makes serialization throw
    ''' InvalidOperationException.
    ''' </summary>
    Private newValueField As Object
    
    Private oldValueField As Object
    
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
End Class

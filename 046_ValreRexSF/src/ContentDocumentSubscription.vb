' Carries a user's subscription to a content document as data for XmlSerializer in the namespace
' set on the class. The two boolean settings, IsCommentSub and IsDocumentSub, are sent only when
' their Specified flags are True. The document and user references and their id strings are
' written as xsi:nil elements when Nothing. No property validates or derives anything, since each
' one is a direct field wrapper.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ContentDocumentSubscription
    Inherits sObject
    
    Private contentDocumentField As ContentDocument
    
    Private contentDocumentIdField As String
    
    Private isCommentSubField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' This is False by default, so a new instance leaves IsCommentSub out of the XML even after a
    ''' value is assigned, until this flag is also set.
    ''' </summary>
    Private isCommentSubFieldSpecified As Boolean
    
    Private isDocumentSubField As System.Nullable(Of Boolean)
    
    Private isDocumentSubFieldSpecified As Boolean
    
    ''' <summary>
    ''' User is the full related object and UserId its id. They are stored side by side without any
    ''' link, so changing one leaves the other unchanged.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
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
    Public Property IsCommentSub() As System.Nullable(Of Boolean)
        Get
            Return Me.isCommentSubField
        End Get
        Set
            Me.isCommentSubField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsCommentSubSpecified() As Boolean
        Get
            Return Me.isCommentSubFieldSpecified
        End Get
        Set
            Me.isCommentSubFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable(Of Boolean) lets a received xsi:nil element be read back as Nothing, which stays
    ''' distinct from False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsDocumentSub() As System.Nullable(Of Boolean)
        Get
            Return Me.isDocumentSubField
        End Get
        Set
            Me.isDocumentSubField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsDocumentSubSpecified() As Boolean
        Get
            Return Me.isDocumentSubFieldSpecified
        End Get
        Set
            Me.isDocumentSubFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property User() As User
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable:=true writes a Nothing UserId as an element with xsi:nil="true", so the receiver
    ''' sees the field as explicitly empty rather than absent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
End Class

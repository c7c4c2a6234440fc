' Represents one signal record attached to a feed item, moved through XmlSerializer as a plain set
' of properties. The record names two users, a creator and an inserter, each as both a User object
' and an Id string, and these four fields are stored independently. SignalType and SignalValue are
' separate members. The numeric value is a Nullable Integer with its own Specified flag, while the
' type text has none. Setters store what they are given without checks.
Option Strict Off
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedSignal
    Inherits sObject
    
    ''' <summary>
    ''' CreatedBy and InsertedBy may refer to different users. Each object is kept apart from its
    ''' matching Id string, and no setter copies between them.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' FeedEntityId and FeedItemId are two distinct string fields, and nothing in the class
    ''' requires them to match or to be set together.
    ''' </summary>
    Private feedEntityIdField As String
    
    Private feedItemIdField As String
    
    Private insertedByField As User
    
    Private insertedByIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private signalTypeField As String
    
    ''' <summary>
    ''' A SignalValue of 0 is a real value once SignalValueSpecified is True. Nothing with the flag
    ''' True is written as nil, and with the flag False the element is left out.
    ''' </summary>
    Private signalValueField As System.Nullable(Of Integer)
    
    Private signalValueFieldSpecified As Boolean
    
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
    Public Property FeedEntityId() As String
        Get
            Return Me.feedEntityIdField
        End Get
        Set
            Me.feedEntityIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set
            Me.feedItemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed User like CreatedBy. With IsNullable True, a Nothing here is written as a nil element
    ''' rather than dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedBy() As User
        Get
            Return Me.insertedByField
        End Get
        Set
            Me.insertedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InsertedById() As String
        Get
            Return Me.insertedByIdField
        End Get
        Set
            Me.insertedByIdField = value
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
    ''' XmlIgnore keeps this flag itself out of the XML. XmlSerializer consults it to decide whether
    ''' IsDeleted is emitted, and sets it when IsDeleted is read.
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
    
    ''' <summary>
    ''' Being String-typed, this has no Specified flag. Nothing is the only way to mark it missing,
    ''' and it is then sent as nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SignalType() As String
        Get
            Return Me.signalTypeField
        End Get
        Set
            Me.signalTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SignalValue() As System.Nullable(Of Integer)
        Get
            Return Me.signalValueField
        End Get
        Set
            Me.signalValueField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property SignalValueSpecified() As Boolean
        Get
            Return Me.signalValueFieldSpecified
        End Get
        Set
            Me.signalValueFieldSpecified = value
        End Set
    End Property
End Class

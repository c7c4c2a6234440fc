' Holds one tracked field change as a before-and-after pair for XmlSerializer. Every member is a
' reference type, so no Specified flags appear, and a Nothing value is written as a nil element
' because each property is marked IsNullable. The old and new values are typed Object, and each
' currency code is a separate string. The class keeps no link between a value and its currency.
Option Strict Off
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedTrackedChange
    Inherits sObject
    
    Private currencyIsoCodeField As String
    
    Private feedItemIdField As String
    
    Private fieldNameField As String
    
    ''' <summary>
    ''' Typed Object, so XmlSerializer tags the written element with xsi:type for its runtime type.
    ''' The value must be a type the serializer can handle, and readers need to check its type
    ''' before casting.
    ''' </summary>
    Private newValueField As Object
    
    ''' <summary>
    ''' Stored separately from CurrencyIsoCode; nothing here makes the old and new codes agree.
    ''' </summary>
    Private oldCurrencyIsoCodeField As String
    
    Private oldValueField As Object
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FieldName() As String
        Get
            Return Me.fieldNameField
        End Get
        Set
            Me.fieldNameField = value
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
    Public Property OldCurrencyIsoCode() As String
        Get
            Return Me.oldCurrencyIsoCodeField
        End Get
        Set
            Me.oldCurrencyIsoCodeField = value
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

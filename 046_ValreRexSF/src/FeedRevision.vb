' Holds one revision record for a feed entry, exchanged with a SOAP service through XmlSerializer.
' All state lives in private fields that are read and written only through matching properties,
' with no logic between them. The identifier strings, the rich-text flag, its Value text and the
' revision number are all stored independently. Nothing here links IsValueRichText to how Value is
' interpreted. Date, Boolean and Integer members follow the Nullable-plus-Specified pattern, where
' the Specified flag alone decides whether the element is written.
Option Strict Off
Option Explicit On



<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedRevision
    Inherits sObject
    
    Private actionField As String
    
    ''' <summary>
    ''' CreatedBy here is typed Name rather than User, and it is stored apart from CreatedById.
    ''' Neither setter touches the other field.
    ''' </summary>
    Private createdByField As Name
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private editedAttributeField As String
    
    Private feedEntityIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Whether Value holds rich text is recorded only in this field. Value stays a plain String,
    ''' and nothing in this class parses it or checks it against this flag.
    ''' </summary>
    Private isValueRichTextField As System.Nullable(Of Boolean)
    
    Private isValueRichTextFieldSpecified As Boolean
    
    Private originNetworkIdField As String
    
    ''' <summary>
    ''' Nullable, so that a revision that was not returned can be told apart from a revision of 0.
    ''' </summary>
    Private revisionField As System.Nullable(Of Integer)
    
    Private revisionFieldSpecified As Boolean
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private valueField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Action() As String
        Get
            Return Me.actionField
        End Get
        Set
            Me.actionField = value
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
    Public Property EditedAttribute() As String
        Get
            Return Me.editedAttributeField
        End Get
        Set
            Me.editedAttributeField = value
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
    ''' A Nullable Boolean gives three states: True, False, and Nothing for an element that was
    ''' absent or nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsValueRichText() As System.Nullable(Of Boolean)
        Get
            Return Me.isValueRichTextField
        End Get
        Set
            Me.isValueRichTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsValueRichTextSpecified() As Boolean
        Get
            Return Me.isValueRichTextFieldSpecified
        End Get
        Set
            Me.isValueRichTextFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OriginNetworkId() As String
        Get
            Return Me.originNetworkIdField
        End Get
        Set
            Me.originNetworkIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A revision of 0 with RevisionSpecified True is written as 0. With RevisionSpecified False,
    ''' nothing is written even for 5, because only the flag decides whether the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Revision() As System.Nullable(Of Integer)
        Get
            Return Me.revisionField
        End Get
        Set
            Me.revisionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer sets this True whenever an incoming message contains the revision element, so
    ''' after a read it tells whether Revision came from the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RevisionSpecified() As Boolean
        Get
            Return Me.revisionFieldSpecified
        End Get
        Set
            Me.revisionFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' As with the other Nullable dates, assigning a stamp here without setting
    ''' SystemModstampSpecified has no effect on outgoing XML.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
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
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            ' Inside this setter, value names the implicit setter parameter, which shadows the
            ' Value property even though VB ignores case. This line therefore stores the incoming
            ' string instead of calling the setter again.
            Me.valueField = value
        End Set
    End Property
End Class

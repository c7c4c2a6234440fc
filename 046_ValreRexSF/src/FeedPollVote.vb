' Carries one poll-vote record between the program and a SOAP service as a plain property bag that
' XmlSerializer fills on read and walks on write. Every private field backs one public property,
' and the accessors only store and return values, with no validation or conversion. The date and
' flag values are Nullable, and each is paired with a Boolean Specified flag. Whether such a value
' reaches the wire therefore depends on two properties the caller must set together.
Option Strict Off
Option Explicit On



''' <summary>
''' The XmlType namespace puts these elements in the enterprise sobject namespace. Because the class
''' inherits sObject, XmlSerializer writes the members declared there before the ones declared here.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class FeedPollVote
    Inherits sObject
    
    ''' <summary>
    ''' The Choice object and the ChoiceId string are separate fields, and setting one never updates
    ''' the other. Code that changes the vote's choice has to keep both consistent itself.
    ''' </summary>
    Private choiceField As FeedPollChoice
    
    Private choiceIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' XmlSerializer writes CreatedDate only while this is True, and it sets this True when the
    ''' element is read. Assigning CreatedDate alone therefore leaves it off the outgoing message.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private feedItemIdField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Choice() As FeedPollChoice
        Get
            Return Me.choiceField
        End Get
        Set
            Me.choiceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' IsNullable True makes a Nothing string go out as an empty element marked xsi:nil instead of
    ''' being left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChoiceId() As String
        Get
            Return Me.choiceIdField
        End Get
        Set
            Me.choiceIdField = value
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
    ''' With CreatedDateSpecified True and this Nothing, the element is written as nil. With the
    ''' flag False, it is skipped whatever date this holds.
    ''' </summary>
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
    Public Property FeedItemId() As String
        Get
            Return Me.feedItemIdField
        End Get
        Set
            Me.feedItemIdField = value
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
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pairing as CreatedDateSpecified: leave it False and LastModifiedDate is not sent, even
    ''' when a date has been assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
End Class

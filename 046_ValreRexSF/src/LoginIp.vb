' Holds one login IP record as a data object that XmlSerializer maps to and from the
' urn:sobject.enterprise.soap.sforce.com SOAP namespace. Each property passes straight through to
' a private field. The two Date? members and the one Boolean? member each have an XmlIgnore'd
' Specified flag, and that flag decides whether the value is written. The user appears both as a
' nested User object and as a UsersId string, and nothing keeps the two in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.Xml.Serialization.XmlType(Namespace:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LoginIp
    Inherits sObject
    
    Private challengeMethodField As String
    
    Private challengeSentDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' The serializer omits ChallengeSentDate unless this flag is True, and it sets the flag when
    ''' it reads the element. For example, assigning ChallengeSentDate without setting this flag
    ''' sends nothing for that date.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ChallengeSentDateSpecified() As Boolean
        Get
            Return Me.challengeSentDateFieldSpecified
        End Get
        Set
            Me.challengeSentDateFieldSpecified = value
        End Set
    End Property
    
    Private challengeSentDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' No DataType is given on CreatedDate, so it maps to xs:dateTime and its time of day is kept
    ''' when serialized.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            Me.createdDateFieldSpecified = value
        End Set
    End Property
    
    Private createdDateFieldSpecified As Boolean
    
    Private isAuthenticatedField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Defaults to False, so IsAuthenticated is left out of outgoing XML until this flag is set,
    ''' even when IsAuthenticated holds a value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsAuthenticatedSpecified() As Boolean
        Get
            Return Me.isAuthenticatedFieldSpecified
        End Get
        Set
            Me.isAuthenticatedFieldSpecified = value
        End Set
    End Property
    
    Private isAuthenticatedFieldSpecified As Boolean
    
    Private sourceIpField As String
    
    ''' <summary>
    ''' Assigning the nested user object does not update usersIdField, and assigning the Id does not
    ''' update the object.
    ''' </summary>
    Private usersField As User
    
    Private usersIdField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChallengeMethod() As String
        Get
            Return Me.challengeMethodField
        End Get
        Set
            Me.challengeMethodField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ChallengeSentDate() As System.Nullable(Of Date)
        Get
            Return Me.challengeSentDateField
        End Get
        Set
            Me.challengeSentDateField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsAuthenticated() As System.Nullable(Of Boolean)
        Get
            Return Me.isAuthenticatedField
        End Get
        Set
            Me.isAuthenticatedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a plain string, so no format check is applied to the address text.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SourceIp() As String
        Get
            Return Me.sourceIpField
        End Get
        Set
            Me.sourceIpField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Users() As User
        Get
            Return Me.usersField
        End Get
        Set
            Me.usersField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UsersId() As String
        Get
            Return Me.usersIdField
        End Get
        Set
            Me.usersIdField = value
        End Set
    End Property
End Class

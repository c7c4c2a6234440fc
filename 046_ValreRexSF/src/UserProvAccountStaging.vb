' Holds one staging record for a user-provisioning account as a plain XML-serializable data object
' in the enterprise SOAP sObject namespace, extending sObject with the record's own fields. Each
' public property reads and writes one private backing field with no checks or side effects, so
' the object is filled either by the XmlSerializer while reading a response or by calling code
' before a request. Each value-type property (the three dates and IsDeleted) is paired with a
' Boolean Specified flag that decides whether its element is written at all. Related-record
' properties such as CreatedBy and their matching Id strings are separate fields that the class
' never keeps in step.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlType puts the class's elements in the enterprise sObject namespace, so the serializer matches
''' incoming elements by that namespace as well as by name. DebuggerStepThrough makes the debugger
''' step over these accessors.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserProvAccountStaging
    Inherits sObject
    
    ''' <summary>
    ''' Each object-and-Id pair, here ConnectedApp with ConnectedAppId, is stored separately, so
    ''' setting one leaves the other unchanged and the two can disagree.
    ''' </summary>
    Private connectedAppField As ConnectedApplication
    
    Private connectedAppIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' A Nullable date can hold Nothing, but whether it is written is governed by
    ''' createdDateFieldSpecified rather than by whether it has a value.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts as False, so CreatedDate is left out of the XML until the flag is set.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private externalEmailField As String
    
    Private externalFirstNameField As String
    
    Private externalLastNameField As String
    
    Private externalUserIdField As String
    
    Private externalUsernameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private linkStateField As String
    
    Private nameField As String
    
    Private salesforceUserField As User
    
    Private salesforceUserIdField As String
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userRecordAccessField As UserRecordAccess
    
    Public Sub New()
        ' Only runs the sObject constructor, so every field starts as Nothing and every Specified
        ' flag as False, and a new instance serializes with no optional value-type elements.
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' With IsNullable True, a property holding Nothing is written as an empty element marked
    ''' xsi:nil="true" instead of being left out, which tells the receiver the field is explicitly
    ''' empty.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConnectedApp() As ConnectedApplication
        Get
            Return Me.connectedAppField
        End Get
        Set
            Me.connectedAppField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConnectedAppId() As String
        Get
            Return Me.connectedAppIdField
        End Get
        Set
            Me.connectedAppIdField = value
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
    ''' Setting CreatedDate alone does not write it. If CreatedDate holds a value while
    ''' CreatedDateSpecified is False, no element appears. If CreatedDateSpecified is True while
    ''' CreatedDate is Nothing, the element is written as nil.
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
    
    ''' <summary>
    ''' XmlIgnore keeps the flag from becoming an element of its own. The serializer finds it
    ''' through the Name plus "Specified" naming pattern, reads it before writing CreatedDate, and
    ''' sets it to True when a CreatedDate element is read.
    ''' </summary>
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
    Public Property ExternalEmail() As String
        Get
            Return Me.externalEmailField
        End Get
        Set
            Me.externalEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalFirstName() As String
        Get
            Return Me.externalFirstNameField
        End Get
        Set
            Me.externalFirstNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalLastName() As String
        Get
            Return Me.externalLastNameField
        End Get
        Set
            Me.externalLastNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalUserId() As String
        Get
            Return Me.externalUserIdField
        End Get
        Set
            Me.externalUserIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExternalUsername() As String
        Get
            Return Me.externalUsernameField
        End Get
        Set
            Me.externalUsernameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Works like CreatedDate: a True or False here is written only when IsDeletedSpecified is
    ''' True, so False is not sent by default.
    ''' </summary>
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
    ''' Must be set to True by the caller for IsDeleted to go out. On reading, it shows whether the
    ''' element was present at all, which tells an absent element apart from one sent as nil.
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
    Public Property LastModifiedBy() As User
        Get
            Return Me.lastModifiedByField
        End Get
        Set
            Me.lastModifiedByField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedById() As String
        Get
            Return Me.lastModifiedByIdField
        End Get
        Set
            Me.lastModifiedByIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Follows the same Specified rule as the other dates, so assigning a value must go with
    ''' setting LastModifiedDateSpecified to True.
    ''' </summary>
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
    ''' Reset this to False to drop LastModifiedDate from the output without clearing its value.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LinkState() As String
        Get
            Return Me.linkStateField
        End Get
        Set
            Me.linkStateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SalesforceUser and SalesforceUserId are kept apart, like the other related-user pairs. A
    ''' response can fill either one, both or neither, so code that reads them should not assume the
    ''' other is set.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesforceUser() As User
        Get
            Return Me.salesforceUserField
        End Get
        Set
            Me.salesforceUserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SalesforceUserId() As String
        Get
            Return Me.salesforceUserIdField
        End Get
        Set
            Me.salesforceUserIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' SystemModstamp uses the same Specified pairing as CreatedDate and LastModifiedDate. It is
    ''' written only when SystemModstampSpecified is True.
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
    
    ''' <summary>
    ''' The serializer sets this flag to True on reading only when a SystemModstamp element is
    ''' present. It stays False otherwise, even though SystemModstamp is then also Nothing.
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
    
    ''' <summary>
    ''' The property and its type share the name UserRecordAccess. The nested object is written as a
    ''' child element through its own serialization attributes, or as nil when Nothing, and no
    ''' Specified flag applies because it is a reference type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserRecordAccess() As UserRecordAccess
        Get
            Return Me.userRecordAccessField
        End Get
        Set
            Me.userRecordAccessField = value
        End Set
    End Property
End Class

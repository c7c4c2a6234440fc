' Defines three data classes that XmlSerializer maps to and from elements of the sObject
' enterprise SOAP namespace: a provisioning request, a provisioning account and a provisioning
' configuration, each deriving from sObject. Every member is a private field behind a get/set
' property with no logic, so whatever a caller assigns is exactly what gets serialized.
' Reference-typed members set to Nothing are still written, as elements carrying xsi:nil. Each
' Nullable value member is paired with a Boolean XxxSpecified flag that decides whether its
' element is written at all. Object-valued links and their Id strings are stored separately and
' never kept in step by this code.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' The attributes mark the class as tool-generated and allow .NET runtime serialization of its
''' private fields, separate from the XML mapping. The debugger steps over its accessors, the
''' designer opens it in code view, and its XML type is placed in the sObject enterprise namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserProvisioningRequest
    Inherits sObject
    
    ''' <summary>
    ''' The string fields in this class have no matching Specified flag, so the property's
    ''' IsNullable setting alone governs how a Nothing value appears in XML.
    ''' </summary>
    Private appNameField As String
    
    Private approvalStatusField As String
    
    ''' <summary>
    ''' Holds a whole related object and is stored apart from connectedAppIdField; assigning one
    ''' never touches the other, so the two can disagree unless the caller sets both.
    ''' </summary>
    Private connectedAppField As ConnectedApplication
    
    Private connectedAppIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable so that "no date" can be held, but whether a CreatedDate element is written is
    ''' decided by createdDateFieldSpecified, not by this field being Nothing.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Starts False like every Boolean field, so a new request leaves CreatedDate out of outgoing
    ''' XML even after a date is assigned, until this flag is set True.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private externalUserIdField As String
    
    ''' <summary>
    ''' Three-state value: Nothing, True or False, each distinguishable from an absent element only
    ''' with the help of isDeletedFieldSpecified.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private managerField As User
    
    Private managerIdField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Kept as raw text; this class neither validates it nor maps it to an enumeration, so any
    ''' string assigned is sent unchanged.
    ''' </summary>
    Private operationField As String
    
    ''' <summary>
    ''' Typed with the Name class, unlike the other person-valued members here, which use User; code
    ''' reading the owner must expect that type.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    ''' <summary>
    ''' Self-typed, so a request can nest another request. XmlSerializer walks this graph
    ''' recursively and throws if a request is reachable from itself through Parent.
    ''' </summary>
    Private parentField As UserProvisioningRequest
    
    Private parentIdField As String
    
    ''' <summary>
    ''' QueryResult values arrive already filled by deserialization; this class never queries, pages
    ''' or counts them.
    ''' </summary>
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    ''' <summary>
    ''' Nullable so a missing count is not confused with zero; retryCountFieldSpecified controls
    ''' whether it is emitted.
    ''' </summary>
    Private retryCountField As System.Nullable(Of Integer)
    
    Private retryCountFieldSpecified As Boolean
    
    Private salesforceUserField As User
    
    Private salesforceUserIdField As String
    
    Private scheduleDateField As System.Nullable(Of Date)
    
    Private scheduleDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Like Operation and ApprovalStatus, held as plain text with no checks, so an unexpected value
    ''' only surfaces on the receiving side.
    ''' </summary>
    Private stateField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userProvAccountField As UserProvAccount
    
    Private userProvAccountIdField As String
    
    Private userProvConfigField As UserProvisioningConfig
    
    Private userProvConfigIdField As String
    
    ''' <summary>
    ''' Deserialized like the other nested objects; the request keeps it as data and never consults
    ''' it.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' With IsNullable true, a Nothing value is written as an AppName element carrying
    ''' xsi:nil="true" rather than being omitted, so string members have no omit option like the
    ''' Specified pairs.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AppName() As String
        Get
            Return Me.appNameField
        End Get
        Set
            Me.appNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApprovalStatus() As String
        Get
            Return Me.approvalStatusField
        End Get
        Set
            Me.approvalStatusField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element may carry a full nested object; when only the link matters, ConnectedAppId can
    ''' be sent alone with this left Nothing, which then serializes as xsi:nil.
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
    ''' The element name comes from the property name, since the attribute supplies none; renaming
    ''' this property changes the XML element it reads and writes.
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
    ''' XmlIgnore keeps the flag out of XML. XmlSerializer finds it by the name CreatedDate plus
    ''' "Specified", so renaming either member silently breaks the pairing and the date is always
    ''' written.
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
    Public Property ExternalUserId() As String
        Get
            Return Me.externalUserIdField
        End Get
        Set
            Me.externalUserIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Traced: IsDeletedSpecified False gives no element; True with Nothing gives an IsDeleted
    ''' element with xsi:nil; True with False gives an element whose text is false.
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
    ''' On reading, XmlSerializer sets this True when an IsDeleted element is present and leaves it
    ''' False when absent, so it tells whether the value came from the message.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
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
    Public Property Manager() As User
        Get
            Return Me.managerField
        End Get
        Set
            Me.managerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ManagerId() As String
        Get
            Return Me.managerIdField
        End Get
        Set
            Me.managerIdField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Operation() As String
        Get
            Return Me.operationField
        End Get
        Set
            Me.operationField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored Name instance itself, so changes made through the returned object show in
    ''' this request.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Owner() As Name
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OwnerId() As String
        Get
            Return Me.ownerIdField
        End Get
        Set
            Me.ownerIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting a parent here does not fill ParentId; the Id and the nested object are serialized
    ''' independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Parent() As UserProvisioningRequest
        Get
            Return Me.parentField
        End Get
        Set
            Me.parentField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentId() As String
        Get
            Return Me.parentIdField
        End Get
        Set
            Me.parentIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested result sets are emitted as whatever the QueryResult holds; Nothing yields an xsi:nil
    ''' element, not an empty result.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessInstances() As QueryResult
        Get
            Return Me.processInstancesField
        End Get
        Set
            Me.processInstancesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProcessSteps() As QueryResult
        Get
            Return Me.processStepsField
        End Get
        Set
            Me.processStepsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: RetryCount = 3 with RetryCountSpecified = True writes a RetryCount element holding
    ''' 3; the same value with the flag False writes nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RetryCount() As System.Nullable(Of Integer)
        Get
            Return Me.retryCountField
        End Get
        Set
            Me.retryCountField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True by any caller that wants RetryCount sent, including when sending an
    ''' explicit nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RetryCountSpecified() As Boolean
        Get
            Return Me.retryCountFieldSpecified
        End Get
        Set
            Me.retryCountFieldSpecified = value
        End Set
    End Property
    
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
    
    ''' <summary>
    ''' Serialized as an xs:dateTime value; no time-zone conversion is done in this class, so the
    ''' Date's own Kind decides the written offset.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ScheduleDate() As System.Nullable(Of Date)
        Get
            Return Me.scheduleDateField
        End Get
        Set
            Me.scheduleDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A deserialized request that lacked ScheduleDate leaves both this flag False and ScheduleDate
    ''' Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ScheduleDateSpecified() As Boolean
        Get
            Return Me.scheduleDateFieldSpecified
        End Get
        Set
            Me.scheduleDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property State() As String
        Get
            Return Me.stateField
        End Get
        Set
            Me.stateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The same value-and-flag rules as CreatedDate apply; the accessor records whatever is
    ''' assigned, with no stamping of the current time.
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
    
    ''' <summary>
    ''' The property shares its type's name, which VB permits; the object and UserProvAccountId are
    ''' stored separately.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvAccount() As UserProvAccount
        Get
            Return Me.userProvAccountField
        End Get
        Set
            Me.userProvAccountField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvAccountId() As String
        Get
            Return Me.userProvAccountIdField
        End Get
        Set
            Me.userProvAccountIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Links the request to a UserProvisioningConfig object, stored apart from UserProvConfigId
    ''' with no sync between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvConfig() As UserProvisioningConfig
        Get
            Return Me.userProvConfigField
        End Get
        Set
            Me.userProvConfigField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvConfigId() As String
        Get
            Return Me.userProvConfigIdField
        End Get
        Set
            Me.userProvConfigIdField = value
        End Set
    End Property
    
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

''' <summary>
''' Same generated attributes as the request class. This class groups external identity details, a
''' link state and a status with a link to an internal User, and is the type behind the request's
''' UserProvAccount property.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserProvAccount
    Inherits sObject
    
    Private connectedAppField As ConnectedApplication
    
    Private connectedAppIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable date kept alongside IsDeleted; the two are independent fields, so a DeletedDate can
    ''' be held without IsDeleted being True.
    ''' </summary>
    Private deletedDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' False by default, so DeletedDate stays out of outgoing XML until this is set True.
    ''' </summary>
    Private deletedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' External email, name, user id and username are plain strings with no format checks; an empty
    ''' string is written as an empty element, Nothing as xsi:nil.
    ''' </summary>
    Private externalEmailField As String
    
    Private externalFirstNameField As String
    
    Private externalLastNameField As String
    
    Private externalUserIdField As String
    
    Private externalUsernameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Three-state flag: Nothing, True or False, emitted only when isKnownLinkFieldSpecified is
    ''' True.
    ''' </summary>
    Private isKnownLinkField As System.Nullable(Of Boolean)
    
    Private isKnownLinkFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Held as raw text next to statusField; neither field is checked against a set of allowed
    ''' values here.
    ''' </summary>
    Private linkStateField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Stored apart from salesforceUserIdField, so a nested User and its Id can be sent
    ''' independently or disagree.
    ''' </summary>
    Private salesforceUserField As User
    
    Private salesforceUserIdField As String
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Carried as received; this class does not read it.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    
    ''' <summary>
    ''' Example: DeletedDate set to a date with DeletedDateSpecified True writes a DeletedDate
    ''' xs:dateTime element; with the flag False the date stays only in memory.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DeletedDate() As System.Nullable(Of Date)
        Get
            Return Me.deletedDateField
        End Get
        Set
            Me.deletedDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore hides the flag itself, while the serializer still reads it by name to decide on
    ''' DeletedDate; renaming either member breaks that link.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DeletedDateSpecified() As Boolean
        Get
            Return Me.deletedDateFieldSpecified
        End Get
        Set
            Me.deletedDateFieldSpecified = value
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
    ''' Traced: IsKnownLinkSpecified True with Nothing writes IsKnownLink with xsi:nil; with True it
    ''' writes true; with the flag False no element appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IsKnownLink() As System.Nullable(Of Boolean)
        Get
            Return Me.isKnownLinkField
        End Get
        Set
            Me.isKnownLinkField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Set True by deserialization whenever the incoming XML contains an IsKnownLink element, even
    ''' one marked nil.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property IsKnownLinkSpecified() As Boolean
        Get
            Return Me.isKnownLinkFieldSpecified
        End Get
        Set
            Me.isKnownLinkFieldSpecified = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the stored text as-is; callers comparing link states must handle Nothing as well as
    ''' unexpected strings.
    ''' </summary>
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
    ''' Nested User objects serialize their own members recursively, so a large User graph enlarges
    ''' the message.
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
    
    ''' <summary>
    ''' Unlike UserProvisioningConfig, this class and the request both expose UserRecordAccess.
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

''' <summary>
''' Same generated attributes as the other two classes. This class holds a configuration with
''' settings, a named credential link and reconciliation data, and is the type behind the request's
''' UserProvConfig property. Unlike the other two, it has no UserRecordAccess member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class UserProvisioningConfig
    Inherits sObject
    
    ''' <summary>
    ''' A String, not a Boolean like enabledField, so whatever text arrives is kept without
    ''' interpretation.
    ''' </summary>
    Private approvalRequiredField As String
    
    Private connectedAppField As ConnectedApplication
    
    Private connectedAppIdField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    ''' <summary>
    ''' Nullable Boolean paired with enabledFieldSpecified; Nothing and False are different states.
    ''' </summary>
    Private enabledField As System.Nullable(Of Boolean)
    
    Private enabledFieldSpecified As Boolean
    
    ''' <summary>
    ''' A single string; this class does no splitting or parsing, so any list structure inside is
    ''' left to callers.
    ''' </summary>
    Private enabledOperationsField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nullable date-time whose element is written only when lastReconDateTimeFieldSpecified is
    ''' True.
    ''' </summary>
    Private lastReconDateTimeField As System.Nullable(Of Date)
    
    Private lastReconDateTimeFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    ''' <summary>
    ''' Nested object stored separately from namedCredentialIdField, which assigning this never
    ''' updates.
    ''' </summary>
    Private namedCredentialField As NamedCredential
    
    Private namedCredentialIdField As String
    
    Private namespacePrefixField As String
    
    Private notesField As String
    
    ''' <summary>
    ''' Like reconFilterField and userAccountMappingField, stored and sent as opaque text.
    ''' </summary>
    Private onUpdateAttributesField As String
    
    Private reconFilterField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userAccountMappingField As String
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApprovalRequired() As String
        Get
            Return Me.approvalRequiredField
        End Get
        Set
            Me.approvalRequiredField = value
        End Set
    End Property
    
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
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Example: Enabled = False with EnabledSpecified = True writes an Enabled element holding
    ''' false; leaving the flag False sends nothing, which differs from sending false.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Enabled() As System.Nullable(Of Boolean)
        Get
            Return Me.enabledField
        End Get
        Set
            Me.enabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this out of XML; the serializer pairs it with Enabled by name, and sets it
    ''' True on reading when the element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property EnabledSpecified() As Boolean
        Get
            Return Me.enabledFieldSpecified
        End Get
        Set
            Me.enabledFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EnabledOperations() As String
        Get
            Return Me.enabledOperationsField
        End Get
        Set
            Me.enabledOperationsField = value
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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastModifiedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastModifiedDateField
        End Get
        Set
            Me.lastModifiedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastModifiedDateSpecified() As Boolean
        Get
            Return Me.lastModifiedDateFieldSpecified
        End Get
        Set
            Me.lastModifiedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as xs:dateTime from the Date's own value and Kind; nothing here converts time zones.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReconDateTime() As System.Nullable(Of Date)
        Get
            Return Me.lastReconDateTimeField
        End Get
        Set
            Me.lastReconDateTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be set True alongside LastReconDateTime for the value to be serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReconDateTimeSpecified() As Boolean
        Get
            Return Me.lastReconDateTimeFieldSpecified
        End Get
        Set
            Me.lastReconDateTimeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing here writes a NamedCredential element with xsi:nil, since the reference member has
    ''' no Specified flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamedCredential() As NamedCredential
        Get
            Return Me.namedCredentialField
        End Get
        Set
            Me.namedCredentialField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamedCredentialId() As String
        Get
            Return Me.namedCredentialIdField
        End Get
        Set
            Me.namedCredentialIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NamespacePrefix() As String
        Get
            Return Me.namespacePrefixField
        End Get
        Set
            Me.namespacePrefixField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As String
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OnUpdateAttributes() As String
        Get
            Return Me.onUpdateAttributesField
        End Get
        Set
            Me.onUpdateAttributesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ReconFilter() As String
        Get
            Return Me.reconFilterField
        End Get
        Set
            Me.reconFilterField = value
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
    ''' Returns exactly what was stored; an empty string and Nothing serialize differently, as an
    ''' empty element and as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserAccountMapping() As String
        Get
            Return Me.userAccountMappingField
        End Get
        Set
            Me.userAccountMappingField = value
        End Set
    End Property
End Class

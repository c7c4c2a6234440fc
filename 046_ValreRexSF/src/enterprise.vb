' Defines XML-mapped record classes for the enterprise sObject namespace named in each XmlType
' attribute, one class per record type, each deriving from sObject and keeping one private backing
' field behind each public property. Data enters only through XmlSerializer during a SOAP exchange
' or through direct assignment by callers, and no accessor validates, converts or links its value
' to any other member. Every Date, Boolean and Integer member is Nullable and paired with an
' XmlIgnore'd ...Specified flag, which the caller must set to True before serializing or the
' element is left out. Every String and object member carries IsNullable:=true, so a Nothing value
' is written as an explicit nil element instead of being omitted.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class LoginHistory
    Inherits sObject
    
    ''' <summary>
    ''' LoginHistory describes one login event. Every member is a raw String except LoginGeo and the
    ''' nullable LoginTime, so values such as the API version, status or TLS protocol reach callers
    ''' as unparsed text. The Serializable attribute lets runtime formatters copy these private
    ''' fields directly, Specified flags included, and DebuggerStepThrough makes the debugger step
    ''' over all the accessors below.
    ''' </summary>
    Private apiTypeField As String
    
    Private apiVersionField As String
    
    Private applicationField As String
    
    Private authenticationServiceIdField As String
    
    Private browserField As String
    
    Private cipherSuiteField As String
    
    Private clientVersionField As String
    
    Private countryIsoField As String
    
    ''' <summary>
    ''' Holds the nested geo object. It is kept apart from loginGeoIdField, and nothing here keeps
    ''' the two consistent: assigning one leaves the other unchanged.
    ''' </summary>
    Private loginGeoField As LoginGeo
    
    Private loginGeoIdField As String
    
    ''' <summary>
    ''' Holds the value only. Whether it is written depends on loginTimeFieldSpecified, not on
    ''' whether the value is Nothing.
    ''' </summary>
    Private loginTimeField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Defaults to False. A freshly built instance therefore sends no LoginTime element until a
    ''' caller sets this flag to True.
    ''' </summary>
    Private loginTimeFieldSpecified As Boolean
    
    Private loginTypeField As String
    
    Private loginUrlField As String
    
    Private networkIdField As String
    
    Private platformField As String
    
    Private sourceIpField As String
    
    Private statusField As String
    
    Private tlsProtocolField As String
    
    Private userIdField As String
    
    ''' <summary>
    ''' Because IsNullable is true, XmlSerializer writes a Nothing string as an element marked
    ''' xsi:nil="true" rather than dropping the element. The same holds for every String property
    ''' below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiType() As String
        Get
            Return Me.apiTypeField
        End Get
        Set
            Me.apiTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ApiVersion() As String
        Get
            Return Me.apiVersionField
        End Get
        Set
            Me.apiVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Application() As String
        Get
            Return Me.applicationField
        End Get
        Set
            Me.applicationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AuthenticationServiceId() As String
        Get
            Return Me.authenticationServiceIdField
        End Get
        Set
            Me.authenticationServiceIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Browser() As String
        Get
            Return Me.browserField
        End Get
        Set
            Me.browserField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CipherSuite() As String
        Get
            Return Me.cipherSuiteField
        End Get
        Set
            Me.cipherSuiteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ClientVersion() As String
        Get
            Return Me.clientVersionField
        End Get
        Set
            Me.clientVersionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CountryIso() As String
        Get
            Return Me.countryIsoField
        End Get
        Set
            Me.countryIsoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property shares its name with its type, and the As clause still resolves to the LoginGeo
    ''' class. The object is serialized as a child element through that class's own mapping. With
    ''' IsNullable, a Nothing reference still produces a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginGeo() As LoginGeo
        Get
            Return Me.loginGeoField
        End Get
        Set
            Me.loginGeoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginGeoId() As String
        Get
            Return Me.loginGeoIdField
        End Get
        Set
            Me.loginGeoIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' With no DataType set, XmlSerializer writes this value as xs:dateTime. The Kind of the Date
    ''' decides the suffix: Utc gives a trailing Z, Local gives the machine's offset, and
    ''' Unspecified gives no offset. Callers should set the Kind they mean before assigning.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginTime() As System.Nullable(Of Date)
        Get
            Return Me.loginTimeField
        End Get
        Set
            Me.loginTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlSerializer treats a public Boolean named after a member plus "Specified" as that member's
    ''' presence switch. XmlIgnore keeps the switch from being written as its own element. For
    ''' example, LoginTime set to a value with this flag False emits nothing. The flag True with
    ''' LoginTime Nothing emits a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LoginTimeSpecified() As Boolean
        Get
            ' On deserialization XmlSerializer sets this to True whenever a LoginTime element was
            ' present. Checking it separates "absent from the message" from "present but nil".
            Return Me.loginTimeFieldSpecified
        End Get
        Set
            ' Only this setter or the serializer changes the flag. Assigning LoginTime does not
            ' touch it, so both must be set together when building outgoing data.
            Me.loginTimeFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginType() As String
        Get
            Return Me.loginTypeField
        End Get
        Set
            Me.loginTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The URL is kept as text with no Uri parsing, so malformed values are carried through
    ''' unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LoginUrl() As String
        Get
            Return Me.loginUrlField
        End Get
        Set
            Me.loginUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NetworkId() As String
        Get
            Return Me.networkIdField
        End Get
        Set
            Me.networkIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Platform() As String
        Get
            Return Me.platformField
        End Get
        Set
            Me.platformField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as a plain string and never parsed into an address type here. Any text the service
    ''' returns is accepted.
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
    
    ''' <summary>
    ''' The status text is not checked against any fixed set of values. Comparisons against it are
    ''' up to callers.
    ''' </summary>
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
    Public Property TlsProtocol() As String
        Get
            Return Me.tlsProtocolField
        End Get
        Set
            Me.tlsProtocolField = value
        End Set
    End Property
    
    ''' <summary>
    ''' This class has only the id string and no User object member, so resolving the user needs a
    ''' separate lookup.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class ConnectedApplication
    Inherits sObject
    
    ''' <summary>
    ''' ConnectedApplication pairs related-user objects with their id strings
    ''' (CreatedBy/CreatedById, LastModifiedBy/LastModifiedById). Each half has its own field and no
    ''' accessor syncs them, so a caller changing one must decide whether the other needs changing
    ''' too.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Value-type members of this class follow the same value-plus-flag layout as LoginTime. Each
    ''' ...FieldSpecified Boolean gates the Nullable field declared just before it.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds a related-record result as a whole object. It is serialized as a nested element, and a
    ''' Nothing reference still yields a nil element.
    ''' </summary>
    Private installedMobileAppsField As QueryResult
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as text, not as a number or a duration, so no range or unit check happens on either
    ''' assignment or deserialization.
    ''' </summary>
    Private mobileSessionTimeoutField As String
    
    Private mobileStartUrlField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Each of the four option Booleans has its own Specified flag. Setting one option and its flag
    ''' sends that option alone; the others stay omitted unless their flags are set as well.
    ''' </summary>
    Private optionsAllowAdminApprovedUsersOnlyField As System.Nullable(Of Boolean)
    
    Private optionsAllowAdminApprovedUsersOnlyFieldSpecified As Boolean
    
    Private optionsHasSessionLevelPolicyField As System.Nullable(Of Boolean)
    
    Private optionsHasSessionLevelPolicyFieldSpecified As Boolean
    
    Private optionsIsInternalField As System.Nullable(Of Boolean)
    
    Private optionsIsInternalFieldSpecified As Boolean
    
    Private optionsRefreshTokenValidityMetricField As System.Nullable(Of Boolean)
    
    Private optionsRefreshTokenValidityMetricFieldSpecified As Boolean
    
    ''' <summary>
    ''' Kept as String even though RefreshTokenValidityPeriod below is an Integer. Numeric handling
    ''' of this value is left to the caller.
    ''' </summary>
    Private pinLengthField As String
    
    ''' <summary>
    ''' Nullable Integer: an incoming value outside the Int32 range makes XmlSerializer fail the
    ''' whole deserialization with an InvalidOperationException, rather than clamping it.
    ''' </summary>
    Private refreshTokenValidityPeriodField As System.Nullable(Of Integer)
    
    Private refreshTokenValidityPeriodFieldSpecified As Boolean
    
    ''' <summary>
    ''' A second related-record result. Like InstalledMobileApps it is replaced as a whole reference
    ''' and never merged.
    ''' </summary>
    Private setupEntityAccessItemsField As QueryResult
    
    Private startUrlField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Carries the full related User record. CreatedById below is the separate id string for the
    ''' same relation.
    ''' </summary>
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
    
    ''' <summary>
    ''' Must be True for CreatedDate to be written; after reading a message, False means the element
    ''' was missing.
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
    
    ''' <summary>
    ''' The stored QueryResult reference is returned and replaced as is, with no defensive copy and
    ''' no null substitution.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property InstalledMobileApps() As QueryResult
        Get
            Return Me.installedMobileAppsField
        End Get
        Set
            Me.installedMobileAppsField = value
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
    ''' Serialized as xs:dateTime like CreatedDate, so the Date's Kind decides the offset written.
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
    ''' Independent of CreatedDateSpecified; each date has its own switch, and setting one flag does
    ''' not enable the other.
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
    
    ''' <summary>
    ''' The getter hands back whatever text was received, with no parsing into a time span.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileSessionTimeout() As String
        Get
            Return Me.mobileSessionTimeoutField
        End Get
        Set
            Me.mobileSessionTimeoutField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MobileStartUrl() As String
        Get
            Return Me.mobileStartUrlField
        End Get
        Set
            Me.mobileStartUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string with no length or content check; a Nothing value goes out as a nil Name
    ''' element.
    ''' </summary>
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
    ''' Three-state value: True, False, or Nothing. Nothing is written as nil only when the matching
    ''' Specified flag is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsAllowAdminApprovedUsersOnly() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsAllowAdminApprovedUsersOnlyField
        End Get
        Set
            Me.optionsAllowAdminApprovedUsersOnlyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates OptionsAllowAdminApprovedUsersOnly only. The serializer sets it when that element
    ''' appears in incoming XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsAllowAdminApprovedUsersOnlySpecified() As Boolean
        Get
            Return Me.optionsAllowAdminApprovedUsersOnlyFieldSpecified
        End Get
        Set
            Me.optionsAllowAdminApprovedUsersOnlyFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same three-state layout as the option above. Its presence is controlled by
    ''' OptionsHasSessionLevelPolicySpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsHasSessionLevelPolicy() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsHasSessionLevelPolicyField
        End Get
        Set
            Me.optionsHasSessionLevelPolicyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this to True while OptionsHasSessionLevelPolicy is Nothing sends an explicit nil
    ''' rather than omitting the option.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsHasSessionLevelPolicySpecified() As Boolean
        Get
            Return Me.optionsHasSessionLevelPolicyFieldSpecified
        End Get
        Set
            Me.optionsHasSessionLevelPolicyFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Carries the value alone. OptionsIsInternalSpecified below decides whether it is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsIsInternal() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsIsInternalField
        End Get
        Set
            Me.optionsIsInternalField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so this option is omitted from outgoing XML unless a caller sets the
    ''' flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsIsInternalSpecified() As Boolean
        Get
            Return Me.optionsIsInternalFieldSpecified
        End Get
        Set
            Me.optionsIsInternalFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Declared Boolean despite the name, so only True, False or Nothing can be carried.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsRefreshTokenValidityMetric() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsRefreshTokenValidityMetricField
        End Get
        Set
            Me.optionsRefreshTokenValidityMetricField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates OptionsRefreshTokenValidityMetric, following the same presence rule as the other
    ''' option flags.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsRefreshTokenValidityMetricSpecified() As Boolean
        Get
            Return Me.optionsRefreshTokenValidityMetricFieldSpecified
        End Get
        Set
            Me.optionsRefreshTokenValidityMetricFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text rather than Integer. A value such as "4" is sent exactly as written, with no numeric
    ''' conversion.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PinLength() As String
        Get
            Return Me.pinLengthField
        End Get
        Set
            Me.pinLengthField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as xs:int when RefreshTokenValidityPeriodSpecified is True. For example, setting 30
    ''' with the flag False sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RefreshTokenValidityPeriod() As System.Nullable(Of Integer)
        Get
            Return Me.refreshTokenValidityPeriodField
        End Get
        Set
            Me.refreshTokenValidityPeriodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The serializer sets this True on reading whenever a RefreshTokenValidityPeriod element was
    ''' present, even a nil one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property RefreshTokenValidityPeriodSpecified() As Boolean
        Get
            Return Me.refreshTokenValidityPeriodFieldSpecified
        End Get
        Set
            Me.refreshTokenValidityPeriodFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' The whole result object is swapped on assignment. Callers holding the old reference keep
    ''' seeing the old data.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupEntityAccessItems() As QueryResult
        Get
            Return Me.setupEntityAccessItemsField
        End Get
        Set
            Me.setupEntityAccessItemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property StartUrl() As String
        Get
            Return Me.startUrlField
        End Get
        Set
            Me.startUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Another xs:dateTime member. Reading it is only meaningful once SystemModstampSpecified shows
    ''' the element arrived.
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
    ''' Gates SystemModstamp. Like every Specified flag here it is excluded from XML by XmlIgnore.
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
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class Validation_Rules__c
    Inherits sObject
    
    ''' <summary>
    ''' Validation_Rules__c carries one record of this object type. Most of its members are
    ''' related-record results typed QueryResult, each its own nested element or Nothing. Its own
    ''' values are CurrencyIsoCode, IsDeleted, Name, NoValRules__c, the audit ids and dates,
    ''' SetupOwner and UserRecordAccess.
    ''' </summary>
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    ''' <summary>
    ''' CreatedBy and CreatedById are stored independently, as in ConnectedApplication, and neither
    ''' is derived from the other.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The currency code is kept as text and not checked against any code list here.
    ''' </summary>
    Private currencyIsoCodeField As String
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    ''' <summary>
    ''' Paired with isDeletedFieldSpecified. Without the flag, a False value is not sent at all,
    ''' which differs from sending False.
    ''' </summary>
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    ''' <summary>
    ''' Three-state Boolean: True, False, or Nothing. Which one reaches the wire also depends on
    ''' noValRules__cFieldSpecified.
    ''' </summary>
    Private noValRules__cField As System.Nullable(Of Boolean)
    
    Private noValRules__cFieldSpecified As Boolean
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' Typed with the class Name, which is distinct from the String property also called Name
    ''' declared in this class.
    ''' </summary>
    Private setupOwnerField As Name
    
    Private setupOwnerIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    ''' <summary>
    ''' Holds a single nested object rather than a QueryResult.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
    ''' <summary>
    ''' This and the other QueryResult properties differ only in which relation they hold. Each one
    ''' can be Nothing independently of the others.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentDocuments() As QueryResult
        Get
            Return Me.attachedContentDocumentsField
        End Get
        Set
            Me.attachedContentDocumentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttachedContentNotes() As QueryResult
        Get
            Return Me.attachedContentNotesField
        End Get
        Set
            Me.attachedContentNotesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CombinedAttachments() As QueryResult
        Get
            Return Me.combinedAttachmentsField
        End Get
        Set
            Me.combinedAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ContentDocumentLinks() As QueryResult
        Get
            Return Me.contentDocumentLinksField
        End Get
        Set
            Me.contentDocumentLinksField = value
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
    Public Property CurrencyIsoCode() As String
        Get
            Return Me.currencyIsoCodeField
        End Get
        Set
            Me.currencyIsoCodeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DuplicateRecordItems() As QueryResult
        Get
            Return Me.duplicateRecordItemsField
        End Get
        Set
            Me.duplicateRecordItemsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Emails() As QueryResult
        Get
            Return Me.emailsField
        End Get
        Set
            Me.emailsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property EventRelations() As QueryResult
        Get
            Return Me.eventRelationsField
        End Get
        Set
            Me.eventRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FeedSubscriptionsForEntity() As QueryResult
        Get
            Return Me.feedSubscriptionsForEntityField
        End Get
        Set
            Me.feedSubscriptionsForEntityField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Value as received. Read it together with IsDeletedSpecified to tell a missing element from a
    ''' present one.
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
    ''' Must be set True alongside IsDeleted when building outgoing data, or the deletion state is
    ''' left out of the message.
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
    Public Property LookedUpFromActivities() As QueryResult
        Get
            Return Me.lookedUpFromActivitiesField
        End Get
        Set
            Me.lookedUpFromActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Nothing value writes a nil Name element, not an omitted one, because of IsNullable.
    ''' </summary>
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
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning Nothing here while NoValRules__cSpecified is True produces a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NoValRules__c() As System.Nullable(Of Boolean)
        Get
            Return Me.noValRules__cField
        End Get
        Set
            Me.noValRules__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so a freshly built record omits this member until the flag is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property NoValRules__cSpecified() As Boolean
        Get
            Return Me.noValRules__cFieldSpecified
        End Get
        Set
            Me.noValRules__cFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ParentEntities() As QueryResult
        Get
            Return Me.parentEntitiesField
        End Get
        Set
            Me.parentEntitiesField = value
        End Set
    End Property
    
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RecordAssociatedGroups() As QueryResult
        Get
            Return Me.recordAssociatedGroupsField
        End Get
        Set
            Me.recordAssociatedGroupsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The owner object is separate from SetupOwnerId below, and no accessor copies an id between
    ''' them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupOwner() As Name
        Get
            Return Me.setupOwnerField
        End Get
        Set
            Me.setupOwnerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain id text with no format check.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SetupOwnerId() As String
        Get
            Return Me.setupOwnerIdField
        End Get
        Set
            Me.setupOwnerIdField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Tags() As QueryResult
        Get
            Return Me.tagsField
        End Get
        Set
            Me.tagsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TaskRelations() As QueryResult
        Get
            Return Me.taskRelationsField
        End Get
        Set
            Me.taskRelationsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TopicAssignments() As QueryResult
        Get
            Return Me.topicAssignmentsField
        End Get
        Set
            Me.topicAssignmentsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Single nested object; Nothing is written as a nil element.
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

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class Validation_Rules__Tag
    Inherits sObject
    
    ''' <summary>
    ''' Validation_Rules__Tag links a tag to a Validation_Rules__c record through Item and ItemId,
    ''' and to a TagDefinition through TagDefinition and TagDefinitionId. Each object and its id are
    ''' stored separately, and nothing keeps them in step.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Typed as the Validation_Rules__c class in this file, so a deserialized tag can carry the
    ''' full tagged record nested inside it.
    ''' </summary>
    Private itemField As Validation_Rules__c
    
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Object reference; TagDefinitionId below holds the id as a separate string.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    ''' <summary>
    ''' Free text with no fixed set of allowed values enforced here.
    ''' </summary>
    Private typeField As String
    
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
    ''' Gates CreatedDate for this tag. It is set by the serializer when the element arrives.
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
    Public Property IsDeleted() As System.Nullable(Of Boolean)
        Get
            Return Me.isDeletedField
        End Get
        Set
            Me.isDeletedField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates IsDeleted, following the same presence rule as the record class above.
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
    ''' Assigning a record here does not fill ItemId; callers sending an id must set ItemId
    ''' themselves.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Validation_Rules__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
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
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for SystemModstamp to be written, as with the other date flags.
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
    ''' Replacing this object leaves TagDefinitionId unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinition() As TagDefinition
        Get
            Return Me.tagDefinitionField
        End Get
        Set
            Me.tagDefinitionField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TagDefinitionId() As String
        Get
            Return Me.tagDefinitionIdField
        End Get
        Set
            Me.tagDefinitionIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property is named Type but holds a String and has no link to System.Type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Partial Public Class UserTeamMember
    Inherits sObject
    
    ''' <summary>
    ''' UserTeamMember pairs User with UserId and the audit users with their ids, each stored
    ''' independently. OwnerId has no object counterpart, and the role and access level are plain
    ''' text.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' Access level as text. Nothing here restricts it to a fixed set of values.
    ''' </summary>
    Private opportunityAccessLevelField As String
    
    ''' <summary>
    ''' The only owner data in this class is this id; no owner object member exists.
    ''' </summary>
    Private ownerIdField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Role name as free text with no validation.
    ''' </summary>
    Private teamMemberRoleField As String
    
    ''' <summary>
    ''' Holds the related member as a full User object, separate from userIdField.
    ''' </summary>
    Private userField As User
    
    Private userIdField As String
    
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
    
    ''' <summary>
    ''' Gates LastModifiedDate independently of CreatedDateSpecified and SystemModstampSpecified.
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
    Public Property OpportunityAccessLevel() As String
        Get
            Return Me.opportunityAccessLevelField
        End Get
        Set
            Me.opportunityAccessLevelField = value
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
    Public Property TeamMemberRole() As String
        Get
            Return Me.teamMemberRoleField
        End Get
        Set
            Me.teamMemberRoleField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property is named after its own type, and the As clause still resolves to the User
    ''' class. Assigning it does not update UserId.
    ''' </summary>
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
    ''' Plain id string. It may disagree with User.Id if only one of the two is changed.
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

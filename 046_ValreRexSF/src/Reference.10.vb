' Defines four record types in the enterprise sObject XML namespace. Each is a set of private
' fields behind public get/set properties, and XmlSerializer reads and writes these properties
' when records move to or from SOAP XML. No property validates, converts or cross-checks anything:
' each getter returns its field and each setter overwrites it. Nullable Boolean and Date values
' come with a companion Boolean Specified flag, and the serializer uses that flag to decide
' whether the element appears at all, so callers must set the value and its flag together. Related
' records and their Id strings sit in separate fields that nothing keeps in step.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Partial Public Class NamedCredential
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Holds one named-credential record: its endpoint, labels, three callout option flags, audit
    ''' stamps and related records. The AuthProvider object and the AuthProviderId string are
    ''' separate fields, so assigning one leaves the other unchanged. Code that changes the provider
    ''' should set both if later code reads both.
    ''' </summary>
    Private authProviderField As AuthProvider
    
    Private authProviderIdField As String
    
    ''' <summary>
    ''' Each callout option flag is a Nullable(Of Boolean), so it can hold true, false or no value.
    ''' Each is paired with the Specified field that follows it, and the value alone never decides
    ''' whether the element is written.
    ''' </summary>
    Private calloutOptionsAllowMergeFieldsInBodyField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' True when the preceding flag is to be written, or when it was present in XML that was read.
    ''' It starts False, so a new instance sends none of the callout options until this is set.
    ''' </summary>
    Private calloutOptionsAllowMergeFieldsInBodyFieldSpecified As Boolean
    
    Private calloutOptionsAllowMergeFieldsInHeaderField As System.Nullable(Of Boolean)
    
    Private calloutOptionsAllowMergeFieldsInHeaderFieldSpecified As Boolean
    
    Private calloutOptionsGenerateAuthorizationHeaderField As System.Nullable(Of Boolean)
    
    Private calloutOptionsGenerateAuthorizationHeaderFieldSpecified As Boolean
    
    ''' <summary>
    ''' The related user object and its Id string are stored independently. The serializer fills
    ''' whichever elements the XML contains, so after a read either one may be Nothing while the
    ''' other holds a value.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Audit timestamp, nullable and paired with createdDateFieldSpecified. The same
    ''' value-plus-flag scheme applies to lastModifiedDate and systemModstamp below.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    Private endpointField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private masterLabelField As String
    
    Private namespacePrefixField As String
    
    Private principalTypeField As String
    
    ''' <summary>
    ''' Both QueryResult fields hold nested results as whole objects; this class neither reads them
    ''' nor pages through them.
    ''' </summary>
    Private setupEntityAccessItemsField As QueryResult
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private userAuthsField As QueryResult
    
    ''' <summary>
    ''' IsNullable:=true means a Nothing value is written as an empty element with xsi:nil set to
    ''' true instead of being left out. With no ElementName given, the element takes the property's
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AuthProvider() As AuthProvider
        Get
            Return Me.authProviderField
        End Get
        Set
            Me.authProviderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AuthProviderId() As String
        Get
            Return Me.authProviderIdField
        End Get
        Set
            Me.authProviderIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores only the value and never touches
    ''' CalloutOptionsAllowMergeFieldsInBodySpecified. If this is True while the flag stays False,
    ''' nothing is sent. If the flag is True as well, the element is sent with true. If the flag is
    ''' True and this is Nothing, a nil element is sent.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CalloutOptionsAllowMergeFieldsInBody() As System.Nullable(Of Boolean)
        Get
            Return Me.calloutOptionsAllowMergeFieldsInBodyField
        End Get
        Set
            Me.calloutOptionsAllowMergeFieldsInBodyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer links it to
    ''' CalloutOptionsAllowMergeFieldsInBody by the Specified suffix. When writing, it emits that
    ''' element only while this is True; when reading, it sets this to True when the element is
    ''' found.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CalloutOptionsAllowMergeFieldsInBodySpecified() As Boolean
        Get
            Return Me.calloutOptionsAllowMergeFieldsInBodyFieldSpecified
        End Get
        Set
            Me.calloutOptionsAllowMergeFieldsInBodyFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same pairing as the body flag above: this value is written only while
    ''' CalloutOptionsAllowMergeFieldsInHeaderSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CalloutOptionsAllowMergeFieldsInHeader() As System.Nullable(Of Boolean)
        Get
            Return Me.calloutOptionsAllowMergeFieldsInHeaderField
        End Get
        Set
            Me.calloutOptionsAllowMergeFieldsInHeaderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CalloutOptionsAllowMergeFieldsInHeaderSpecified() As Boolean
        Get
            Return Me.calloutOptionsAllowMergeFieldsInHeaderFieldSpecified
        End Get
        Set
            Me.calloutOptionsAllowMergeFieldsInHeaderFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while CalloutOptionsGenerateAuthorizationHeaderSpecified is True. After reading
    ''' XML that lacks this element, the value stays Nothing and the flag stays False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CalloutOptionsGenerateAuthorizationHeader() As System.Nullable(Of Boolean)
        Get
            Return Me.calloutOptionsGenerateAuthorizationHeaderField
        End Get
        Set
            Me.calloutOptionsGenerateAuthorizationHeaderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CalloutOptionsGenerateAuthorizationHeaderSpecified() As Boolean
        Get
            Return Me.calloutOptionsGenerateAuthorizationHeaderFieldSpecified
        End Get
        Set
            Me.calloutOptionsGenerateAuthorizationHeaderFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the whole related user object, which is written as a nested element, or as a nil
    ''' element when Nothing.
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
    
    ''' <summary>
    ''' Plain Id string, not derived from CreatedBy and not validated. Any string, including an
    ''' empty one or Nothing, is accepted and sent as given.
    ''' </summary>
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
    ''' Nullable Date written as an xs:dateTime value. It reaches the XML only while
    ''' CreatedDateSpecified is True.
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
    ''' Companion flag for CreatedDate, hidden from the XML by XmlIgnore and found by the serializer
    ''' through its name. Renaming either property breaks the name match that the pairing relies on.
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
    Public Property DeveloperName() As String
        Get
            Return Me.developerNameField
        End Get
        Set
            Me.developerNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The endpoint is held as a free string; nothing here parses it or checks its form.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Endpoint() As String
        Get
            Return Me.endpointField
        End Get
        Set
            Me.endpointField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable so that deletion state can be true, false or absent; IsDeletedSpecified decides
    ''' whether it is sent.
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
    ''' The serializer sets this to True when the XML contains IsDeleted. Code reading IsDeleted can
    ''' check it to tell an absent element from one that was present, even one that was present but
    ''' nil.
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
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like CreatedBy, this object is kept apart from LastModifiedById, and neither is filled from
    ''' the other.
    ''' </summary>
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
    ''' Sent only while LastModifiedDateSpecified is True; a value set here without the flag stays
    ''' local.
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
    Public Property MasterLabel() As String
        Get
            Return Me.masterLabelField
        End Get
        Set
            Me.masterLabelField = value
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
    
    ''' <summary>
    ''' No set of allowed values is enforced; whatever string is assigned is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrincipalType() As String
        Get
            Return Me.principalTypeField
        End Get
        Set
            Me.principalTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning this replaces the whole nested result object; nothing is merged with an earlier
    ''' value.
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
    
    ''' <summary>
    ''' Third audit timestamp, under the same rule: sent only while SystemModstampSpecified is True.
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
    ''' Because of IsNullable:=true, a Nothing value here is written as a nil element, not omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserAuths() As QueryResult
        Get
            Return Me.userAuthsField
        End Get
        Set
            Me.userAuthsField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Partial Public Class AuthProvider
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Holds one authentication-provider record: endpoint URLs, client credentials, option flags
    ''' and Id strings of related handlers. Unlike the other three types here, it has no created-by,
    ''' last-modified, deletion or system-stamp fields. CreatedDate is its only audit value.
    ''' </summary>
    Private authorizeUrlField As String
    
    Private consumerKeyField As String
    
    ''' <summary>
    ''' Stored as an ordinary string and written to XML like the other string fields whenever the
    ''' object is serialized.
    ''' </summary>
    Private consumerSecretField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private customMetadataTypeRecordField As String
    
    ''' <summary>
    ''' Held as one string; nothing here splits it into separate scopes.
    ''' </summary>
    Private defaultScopesField As String
    
    Private developerNameField As String
    
    Private errorUrlField As String
    
    Private executionUserIdField As String
    
    Private friendlyNameField As String
    
    Private iconUrlField As String
    
    Private idTokenIssuerField As String
    
    Private logoutUrlField As String
    
    ''' <summary>
    ''' The three option flags follow the value-plus-Specified scheme: each Nullable(Of Boolean) is
    ''' written only while the Specified field after it is True.
    ''' </summary>
    Private optionsIncludeOrgIdInIdField As System.Nullable(Of Boolean)
    
    Private optionsIncludeOrgIdInIdFieldSpecified As Boolean
    
    Private optionsSendAccessTokenInHeaderField As System.Nullable(Of Boolean)
    
    Private optionsSendAccessTokenInHeaderFieldSpecified As Boolean
    
    Private optionsSendClientCredentialsInHeaderField As System.Nullable(Of Boolean)
    
    Private optionsSendClientCredentialsInHeaderFieldSpecified As Boolean
    
    Private pluginIdField As String
    
    Private providerTypeField As String
    
    Private registrationHandlerIdField As String
    
    Private tokenUrlField As String
    
    Private userInfoUrlField As String
    
    ''' <summary>
    ''' Each URL property stores its string exactly as given; none is parsed, normalized or checked
    ''' for being absolute.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AuthorizeUrl() As String
        Get
            Return Me.authorizeUrlField
        End Get
        Set
            Me.authorizeUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConsumerKey() As String
        Get
            Return Me.consumerKeyField
        End Get
        Set
            Me.consumerKeyField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ConsumerSecret() As String
        Get
            Return Me.consumerSecretField
        End Get
        Set
            Me.consumerSecretField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The only nullable Date in this type, and it is never sent unless CreatedDateSpecified is
    ''' True.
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
    ''' Hidden from the XML and set by the serializer when a CreatedDate element is read. It starts
    ''' False on a new instance.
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
    Public Property CustomMetadataTypeRecord() As String
        Get
            Return Me.customMetadataTypeRecordField
        End Get
        Set
            Me.customMetadataTypeRecordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property DefaultScopes() As String
        Get
            Return Me.defaultScopesField
        End Get
        Set
            Me.defaultScopesField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ErrorUrl() As String
        Get
            Return Me.errorUrlField
        End Get
        Set
            Me.errorUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The Id strings in this type are stored unchecked and, unlike the Id-and-object pairs in the
    ''' other classes, have no related object property beside them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExecutionUserId() As String
        Get
            Return Me.executionUserIdField
        End Get
        Set
            Me.executionUserIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property FriendlyName() As String
        Get
            Return Me.friendlyNameField
        End Get
        Set
            Me.friendlyNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IconUrl() As String
        Get
            Return Me.iconUrlField
        End Get
        Set
            Me.iconUrlField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdTokenIssuer() As String
        Get
            Return Me.idTokenIssuerField
        End Get
        Set
            Me.idTokenIssuerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LogoutUrl() As String
        Get
            Return Me.logoutUrlField
        End Get
        Set
            Me.logoutUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' If this is False and OptionsIncludeOrgIdInIdSpecified is True, the element is written with
    ''' false. That differs from leaving the flag False, where the element is left out and the
    ''' receiver sees no value at all.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsIncludeOrgIdInId() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsIncludeOrgIdInIdField
        End Get
        Set
            Me.optionsIncludeOrgIdInIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Hidden from the XML; the serializer reads it to decide whether OptionsIncludeOrgIdInId is
    ''' written, and sets it when that element is read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsIncludeOrgIdInIdSpecified() As Boolean
        Get
            Return Me.optionsIncludeOrgIdInIdFieldSpecified
        End Get
        Set
            Me.optionsIncludeOrgIdInIdFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while OptionsSendAccessTokenInHeaderSpecified is True; assigning a value does
    ''' not raise that flag.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSendAccessTokenInHeader() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSendAccessTokenInHeaderField
        End Get
        Set
            Me.optionsSendAccessTokenInHeaderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSendAccessTokenInHeaderSpecified() As Boolean
        Get
            Return Me.optionsSendAccessTokenInHeaderFieldSpecified
        End Get
        Set
            Me.optionsSendAccessTokenInHeaderFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written only while OptionsSendClientCredentialsInHeaderSpecified is True. A value of Nothing
    ''' with the flag True gives a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSendClientCredentialsInHeader() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSendClientCredentialsInHeaderField
        End Get
        Set
            Me.optionsSendClientCredentialsInHeaderField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSendClientCredentialsInHeaderSpecified() As Boolean
        Get
            Return Me.optionsSendClientCredentialsInHeaderFieldSpecified
        End Get
        Set
            Me.optionsSendClientCredentialsInHeaderFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PluginId() As String
        Get
            Return Me.pluginIdField
        End Get
        Set
            Me.pluginIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A free string; no fixed list of provider kinds is enforced here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ProviderType() As String
        Get
            Return Me.providerTypeField
        End Get
        Set
            Me.providerTypeField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RegistrationHandlerId() As String
        Get
            Return Me.registrationHandlerIdField
        End Get
        Set
            Me.registrationHandlerIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TokenUrl() As String
        Get
            Return Me.tokenUrlField
        End Get
        Set
            Me.tokenUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like the other URL properties, the string is stored and sent without checks, and Nothing
    ''' becomes a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserInfoUrl() As String
        Get
            Return Me.userInfoUrlField
        End Get
        Set
            Me.userInfoUrlField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Partial Public Class UserProvisioningLog
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Holds one user-provisioning log entry: status and detail text, the external account it
    ''' concerns, the related user and request, and audit stamps. Each relation to a user or request
    ''' is stored twice, as an object and as an Id string, and the two are never synchronized.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private detailsField As String
    
    Private externalUserIdField As String
    
    Private externalUsernameField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private nameField As String
    
    Private statusField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' The property shares its name with its type. Reach the type by its full name
    ''' ValreRex.SF.User if the bare name proves ambiguous in code added to this class.
    ''' </summary>
    Private userField As User
    
    ''' <summary>
    ''' Id of the related user, independent of userField, so either can be set without the other.
    ''' </summary>
    Private userIdField As String
    
    ''' <summary>
    ''' Related request object; its Id string is kept in the next field, and assigning one does not
    ''' fill the other.
    ''' </summary>
    Private userProvisioningRequestField As UserProvisioningRequest
    
    Private userProvisioningRequestIdField As String
    
    ''' <summary>
    ''' Access information held as an object, with no companion Id field; it is only stored and
    ''' returned.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    ''' Nullable Date that is written only while CreatedDateSpecified is True, as in the other
    ''' record types.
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
    
    ''' <summary>
    ''' Free text; any content is accepted and written unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Details() As String
        Get
            Return Me.detailsField
        End Get
        Set
            Me.detailsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' External account Id and username are plain strings, not tied to UserId or User.
    ''' </summary>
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
    
    ''' <summary>
    ''' Set by the serializer when IsDeleted is present in the XML; callers writing the record must
    ''' set it themselves for IsDeleted to be sent.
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
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Status as plain text; no allowed-value check or enum mapping happens here.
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
    ''' Assigning this does not change UserId, and reading XML that carries only UserId leaves this
    ''' Nothing.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserId() As String
        Get
            Return Me.userIdField
        End Get
        Set
            Me.userIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the nested request object; UserProvisioningRequestId is separate and can disagree with
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvisioningRequest() As UserProvisioningRequest
        Get
            Return Me.userProvisioningRequestField
        End Get
        Set
            Me.userProvisioningRequestField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property UserProvisioningRequestId() As String
        Get
            Return Me.userProvisioningRequestIdField
        End Get
        Set
            Me.userProvisioningRequestIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Only a nil element is written when this is Nothing, because of IsNullable:=true.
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
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com"),  _
 System.SerializableAttribute()>  _
Partial Public Class UserProvMockTarget
    Inherits ValreRex.SF.sObject
    
    ''' <summary>
    ''' Holds one record with external account details (email, first and last name, user Id and
    ''' username), a name and audit stamps. It has the same audit-field layout as
    ''' UserProvisioningLog but no status, details, or links to a user or request.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    ''' <summary>
    ''' The external account fields are plain strings, and ExternalEmail is not checked for address
    ''' format.
    ''' </summary>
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
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Access information as an object with no Id companion, as in UserProvisioningLog.
    ''' </summary>
    Private userRecordAccessField As UserRecordAccess
    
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
    ''' Sent only while CreatedDateSpecified is True; reading XML without it leaves both the value
    ''' and the flag at their defaults.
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
    ''' Nullable deletion state, governed by IsDeletedSpecified like every other nullable value
    ''' here.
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
    ''' Hidden from the XML; set by the serializer when IsDeleted is read, and by callers when
    ''' IsDeleted must be written.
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
    
    ''' <summary>
    ''' Display name as a free string with no length or uniqueness check.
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
    ''' Written as xs:dateTime only while SystemModstampSpecified is True.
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
    ''' Companion flag that the serializer finds by its name next to SystemModstamp; renaming either
    ''' one breaks that link.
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
    ''' Nothing is written as a nil element; any object assigned is written as a nested element.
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

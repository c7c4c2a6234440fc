Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SAML single sign-on settings record. Each property only stores and returns its own field, so
''' nothing here validates URLs, certificates or bindings, and nothing keeps related members
''' consistent. Serializable lets formatter-based serializers copy the private fields, including the
''' Specified flags. DebuggerStepThrough makes the debugger step over these accessors.
''' DesignerCategory("code") opens the file in the code editor rather than a designer. The XmlType
''' namespace maps the type and its members into the sobject namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SamlSsoConfig
    Inherits sObject
    
    ''' <summary>
    ''' String fields start as Nothing. Because their properties carry IsNullable:=true and have no
    ''' Specified flag, an unset string is still serialized, as an empty element with
    ''' xsi:nil="true", and is not left out.
    ''' </summary>
    Private attributeFormatField As String
    
    Private attributeNameField As String
    
    Private audienceField As String
    
    ''' <summary>
    ''' Holds a nested User object next to createdByIdField, which is a separate string. Assigning
    ''' one never updates the other, so a caller that fills only the id leaves CreatedBy as Nothing,
    ''' and that member is then written as a nil element.
    ''' </summary>
    Private createdByField As User
    
    Private createdByIdField As String
    
    ''' <summary>
    ''' Nullable(Of Date) can carry "no value". Whether the member appears in the XML is controlled
    ''' by createdDateFieldSpecified, not by this field, and that flag starts as False.
    ''' </summary>
    Private createdDateField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Boolean flag that defaults to False. Until it is set to True, CreatedDate is not serialized
    ''' even when it holds a date.
    ''' </summary>
    Private createdDateFieldSpecified As Boolean
    
    Private developerNameField As String
    
    Private errorUrlField As String
    
    Private executionUserField As User
    
    Private executionUserIdField As String
    
    Private identityLocationField As String
    
    Private identityMappingField As String
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private issuerField As String
    
    Private languageField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private loginUrlField As String
    
    Private logoutUrlField As String
    
    Private masterLabelField As String
    
    Private namespacePrefixField As String
    
    Private optionsSpInitBindingField As System.Nullable(Of Boolean)
    
    Private optionsSpInitBindingFieldSpecified As Boolean
    
    Private optionsUserProvisioningField As System.Nullable(Of Boolean)
    
    Private optionsUserProvisioningFieldSpecified As Boolean
    
    Private requestSignatureMethodField As String
    
    Private samlJitHandlerField As ApexClass
    
    Private samlJitHandlerIdField As String
    
    Private singleLogoutBindingField As String
    
    Private singleLogoutUrlField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private validationCertField As String
    
    Private versionField As String
    
    ''' <summary>
    ''' IsNullable:=true makes a Nothing value serialize as an element marked xsi:nil="true" rather
    ''' than dropping the element. Example: a new instance with only Issuer set writes Issuer with
    ''' its text, writes 25 other string or object elements as nil, and writes none of the six
    ''' nullable Date or Boolean members, because their Specified flags are still False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttributeFormat() As String
        Get
            Return Me.attributeFormatField
        End Get
        Set
            Me.attributeFormatField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AttributeName() As String
        Get
            Return Me.attributeNameField
        End Get
        Set
            Me.attributeNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Audience() As String
        Get
            Return Me.audienceField
        End Get
        Set
            Me.audienceField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A nested User written as a child element through User's own XML mapping. This property and
    ''' CreatedById are independent: a response may fill either one or both, and this class does not
    ''' reconcile them.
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
    
    ''' <summary>
    ''' A nullable date with IsNullable:=true. It is written only when CreatedDateSpecified is True.
    ''' In that case a Nothing value produces xsi:nil and a real value produces an xs:dateTime
    ''' string that includes the time of day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CreatedDate() As System.Nullable(Of Date)
        Get
            Return Me.createdDateField
        End Get
        Set
            ' Only the value is stored here. The companion CreatedDateSpecified is not touched, so
            ' a caller that sets a date but not the flag gets no CreatedDate element in the
            ' output.
            Me.createdDateField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps this flag from becoming an element of its own. XmlSerializer recognises the
    ''' "&lt;member&gt;Specified" naming and uses the flag to decide whether to write CreatedDate.
    ''' On reading, it sets the flag to True when a CreatedDate element is present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CreatedDateSpecified() As Boolean
        Get
            Return Me.createdDateFieldSpecified
        End Get
        Set
            ' Trace of the two cases. With the flag False, CreatedDate is omitted whatever it
            ' holds. With the flag True and CreatedDate Nothing, the element is written as nil.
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
    ''' A nested User, kept separately from ExecutionUserId in the same way as CreatedBy and
    ''' CreatedById. Neither setter copies an id into, or out of, the other member.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ExecutionUser() As User
        Get
            Return Me.executionUserField
        End Get
        Set
            Me.executionUserField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string id with no format check. Nothing, an empty string and any other text are all
    ''' stored as given, and Nothing serializes as xsi:nil.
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
    Public Property IdentityLocation() As String
        Get
            Return Me.identityLocationField
        End Get
        Set
            Me.identityLocationField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property IdentityMapping() As String
        Get
            Return Me.identityMappingField
        End Get
        Set
            Me.identityMappingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A three-state Boolean (True, False or Nothing) that is written only when IsDeletedSpecified
    ''' is True. Example: IsDeleted = False with the flag False produces no element, so the value
    ''' False is not sent.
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
    ''' Companion flag for IsDeleted. XmlSerializer sets it to True when an IsDeleted element is
    ''' read. A caller that builds an instance by hand must set it itself.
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
    Public Property Issuer() As String
        Get
            Return Me.issuerField
        End Get
        Set
            Me.issuerField = value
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
    ''' Another nested User paired with a separate string id (LastModifiedById). The two are stored
    ''' independently.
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
    ''' Serialized as a full date and time, because no DataType is given. Whether it is written
    ''' depends on LastModifiedDateSpecified.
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
    ''' Must be True for LastModifiedDate to appear in the XML. The LastModifiedDate setter does not
    ''' change it.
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
    Public Property LoginUrl() As String
        Get
            Return Me.loginUrlField
        End Get
        Set
            Me.loginUrlField = value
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
    ''' Nullable Boolean option whose output is gated by OptionsSpInitBindingSpecified, like the
    ''' other nullable members. Its setter never turns the flag on.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsSpInitBinding() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsSpInitBindingField
        End Get
        Set
            Me.optionsSpInitBindingField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False, so OptionsSpInitBinding stays out of the serialized record until a
    ''' caller, or the deserializer, sets this flag.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsSpInitBindingSpecified() As Boolean
        Get
            Return Me.optionsSpInitBindingFieldSpecified
        End Get
        Set
            Me.optionsSpInitBindingFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as OptionsSpInitBinding: the value and its Specified flag are two separate
    ''' fields, and both must be set before the option is written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OptionsUserProvisioning() As System.Nullable(Of Boolean)
        Get
            Return Me.optionsUserProvisioningField
        End Get
        Set
            Me.optionsUserProvisioningField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for OptionsUserProvisioning. XmlIgnore keeps it off the wire.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property OptionsUserProvisioningSpecified() As Boolean
        Get
            Return Me.optionsUserProvisioningFieldSpecified
        End Get
        Set
            Me.optionsUserProvisioningFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestSignatureMethod() As String
        Get
            Return Me.requestSignatureMethodField
        End Get
        Set
            Me.requestSignatureMethodField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds a nested ApexClass object. It is stored apart from SamlJitHandlerId, and the setter
    ''' does not derive one from the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SamlJitHandler() As ApexClass
        Get
            Return Me.samlJitHandlerField
        End Get
        Set
            Me.samlJitHandlerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String id that sits next to the SamlJitHandler object. A Nothing value is serialized as a
    ''' nil element, not omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SamlJitHandlerId() As String
        Get
            Return Me.samlJitHandlerIdField
        End Get
        Set
            Me.samlJitHandlerIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SingleLogoutBinding() As String
        Get
            Return Me.singleLogoutBindingField
        End Get
        Set
            Me.singleLogoutBindingField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SingleLogoutUrl() As String
        Get
            Return Me.singleLogoutUrlField
        End Get
        Set
            Me.singleLogoutUrlField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-time value whose presence in the XML follows SystemModstampSpecified.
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
    ''' The last Specified flag in this class. Together with the other five, it decides which
    ''' nullable members a serialized instance contains.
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
    ''' Stored as an opaque string with no parsing or decoding here. Whatever text is assigned is
    ''' written back unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ValidationCert() As String
        Get
            Return Me.validationCertField
        End Get
        Set
            Me.validationCertField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The property name becomes the element name "Version". This string is unrelated to any
    ''' versioning of the class itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Version() As String
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
End Class

''' <summary>
''' Tag record that links a tag definition to a Sales_Territories__c item. It uses the same
''' field-per-property layout, nil-for-Nothing rule and Specified flags as the SAML class above. Its
''' three nullable members (CreatedDate, IsDeleted, SystemModstamp) are written only when their
''' flags are True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Territories__Tag
    Inherits sObject
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    ''' <summary>
    ''' Holds the tagged Sales_Territories__c object itself. It is stored independently of
    ''' itemIdField, so a tag can carry the id without the object, or the object without the id.
    ''' </summary>
    Private itemField As Sales_Territories__c
    
    ''' <summary>
    ''' String id of the tagged item. It is not checked against itemField.
    ''' </summary>
    Private itemIdField As String
    
    Private nameField As String
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    ''' <summary>
    ''' Nested TagDefinition object, kept apart from tagDefinitionIdField.
    ''' </summary>
    Private tagDefinitionField As TagDefinition
    
    Private tagDefinitionIdField As String
    
    Private typeField As String
    
    ''' <summary>
    ''' Nullable date, gated by CreatedDateSpecified before it is serialized.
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
    ''' Defaults to False. Set it to True, or let the deserializer set it, for CreatedDate to be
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
    
    ''' <summary>
    ''' Three-state Boolean that is written only when IsDeletedSpecified is True.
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
    ''' Serializing a tag also serializes this whole Sales_Territories__c, including that object's
    ''' own nil elements for its unset members. A populated Item can therefore make the output much
    ''' larger than the tag's own fields.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Item() As Sales_Territories__c
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Id string. Nothing produces an xsi:nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ItemId() As String
        Get
            Return Me.itemIdField
        End Get
        Set
            Me.itemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free-text name. No length or content rule is applied.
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
    Public Property SystemModstamp() As System.Nullable(Of Date)
        Get
            Return Me.systemModstampField
        End Get
        Set
            Me.systemModstampField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag that gates SystemModstamp.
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
    ''' The property has the same name as its type, and the element is named "TagDefinition". It is
    ''' independent of TagDefinitionId.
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
    ''' Stored as a plain string. No set of allowed values is enforced here.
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

''' <summary>
''' Territory record combining several kinds of member. Custom values use names ending in "__c".
''' Related single objects end in "__r" and each sits next to a "__c" string id. Many members are
''' typed QueryResult. There are also system date-time stamps. As in the other classes, each
''' property only stores its field, a Nothing reference is written as nil, and each nullable value
''' needs its Specified flag set before it is serialized.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Sales_Territories__c
    Inherits sObject
    
    ''' <summary>
    ''' String custom field. No format is imposed on account numbers here.
    ''' </summary>
    Private accountNumber__cField As String
    
    ''' <summary>
    ''' QueryResult-typed fields start as Nothing. Because they are nullable elements without
    ''' Specified flags, each unset one is still written as an xsi:nil element whenever a territory
    ''' is serialized.
    ''' </summary>
    Private activityHistoriesField As QueryResult
    
    Private attachedContentDocumentsField As QueryResult
    
    Private attachedContentNotesField As QueryResult
    
    Private attachmentsField As QueryResult
    
    Private business_area__cField As String
    
    Private cause__cField As String
    
    Private combinedAttachmentsField As QueryResult
    
    Private contentDocumentLinksField As QueryResult
    
    Private countryRegion__cField As String
    
    Private country__cField As String
    
    Private createdByField As User
    
    Private createdByIdField As String
    
    Private createdDateField As System.Nullable(Of Date)
    
    Private createdDateFieldSpecified As Boolean
    
    Private currencyIsoCodeField As String
    
    ''' <summary>
    ''' Paired with date_From__cFieldSpecified. The property over this field is serialized as an
    ''' xs:date, so only the day part of the stored Date is written.
    ''' </summary>
    Private date_From__cField As System.Nullable(Of Date)
    
    ''' <summary>
    ''' False by default, which keeps Date_From__c out of the XML until it is set.
    ''' </summary>
    Private date_From__cFieldSpecified As Boolean
    
    Private date_to__cField As System.Nullable(Of Date)
    
    Private date_to__cFieldSpecified As Boolean
    
    Private duplicateRecordItemsField As QueryResult
    
    Private emailsField As QueryResult
    
    Private eventRelationsField As QueryResult
    
    Private eventsField As QueryResult
    
    Private feedSubscriptionsForEntityField As QueryResult
    
    Private historiesField As QueryResult
    
    Private isDeletedField As System.Nullable(Of Boolean)
    
    Private isDeletedFieldSpecified As Boolean
    
    Private lastActivityDateField As System.Nullable(Of Date)
    
    Private lastActivityDateFieldSpecified As Boolean
    
    Private lastChangeTo__cField As String
    
    Private lastModifiedByField As User
    
    Private lastModifiedByIdField As String
    
    Private lastModifiedDateField As System.Nullable(Of Date)
    
    Private lastModifiedDateFieldSpecified As Boolean
    
    Private lastReferencedDateField As System.Nullable(Of Date)
    
    Private lastReferencedDateFieldSpecified As Boolean
    
    Private lastViewedDateField As System.Nullable(Of Date)
    
    Private lastViewedDateFieldSpecified As Boolean
    
    Private lookedUpFromActivitiesField As QueryResult
    
    ''' <summary>
    ''' Nullable Boolean custom flag, gated by massAction__cFieldSpecified.
    ''' </summary>
    Private massAction__cField As System.Nullable(Of Boolean)
    
    Private massAction__cFieldSpecified As Boolean
    
    Private nameField As String
    
    Private networkUserHistoryRecentToRecordField As QueryResult
    
    Private notesField As QueryResult
    
    Private notesAndAttachmentsField As QueryResult
    
    Private openActivitiesField As QueryResult
    
    ''' <summary>
    ''' Typed Name, not User, and stored separately from ownerIdField.
    ''' </summary>
    Private ownerField As Name
    
    Private ownerIdField As String
    
    Private parentEntitiesField As QueryResult
    
    Private processInstancesField As QueryResult
    
    Private processStepsField As QueryResult
    
    Private recordAssociatedGroupsField As QueryResult
    
    ''' <summary>
    ''' String custom field, used under this exact name. The property's element name must match it
    ''' exactly for values to round-trip.
    ''' </summary>
    Private sAP_Verkaufsb_ro__cField As String
    
    Private sales_Rep__cField As String
    
    ''' <summary>
    ''' Holds a Sales_Rep__c object. The string field sales_Rep__cField above holds a separate
    ''' value, and neither is filled from the other.
    ''' </summary>
    Private sales_Rep__rField As Sales_Rep__c
    
    Private systemModstampField As System.Nullable(Of Date)
    
    Private systemModstampFieldSpecified As Boolean
    
    Private tagsField As QueryResult
    
    Private taskRelationsField As QueryResult
    
    Private tasksField As QueryResult
    
    Private topicAssignmentsField As QueryResult
    
    Private userRecordAccessField As UserRecordAccess
    
    Private vKORG__cField As String
    
    ''' <summary>
    ''' Holds a Subsidiary__c object, kept apart from the vKORG__cField string.
    ''' </summary>
    Private vKORG__rField As Subsidiary__c
    
    Private zIP__cField As String
    
    Private description__cField As String
    
    ''' <summary>
    ''' Nullable date with its own Specified flag. Its property has no DataType, so it is written as
    ''' a full date-time, unlike Date_From__c.
    ''' </summary>
    Private lastchecked__cField As System.Nullable(Of Date)
    
    Private lastchecked__cFieldSpecified As Boolean
    
    Private lastmodified__cField As System.Nullable(Of Date)
    
    Private lastmodified__cFieldSpecified As Boolean
    
    Private valid__cField As System.Nullable(Of Boolean)
    
    Private valid__cFieldSpecified As Boolean
    
    ''' <summary>
    ''' The element name is the property name "AccountNumber__c", so renaming the property would
    ''' change what the serializer writes and expects to read.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property AccountNumber__c() As String
        Get
            Return Me.accountNumber__cField
        End Get
        Set
            Me.accountNumber__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A QueryResult set here is serialized as a nested element. If it is left as Nothing, an
    ''' element marked xsi:nil is written instead of being omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ActivityHistories() As QueryResult
        Get
            Return Me.activityHistoriesField
        End Get
        Set
            Me.activityHistoriesField = value
        End Set
    End Property
    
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
    Public Property Attachments() As QueryResult
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Business_area__c() As String
        Get
            Return Me.business_area__cField
        End Get
        Set
            Me.business_area__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Cause__c() As String
        Get
            Return Me.cause__cField
        End Get
        Set
            Me.cause__cField = value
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
    Public Property CountryRegion__c() As String
        Get
            Return Me.countryRegion__cField
        End Get
        Set
            Me.countryRegion__cField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Country__c() As String
        Get
            Return Me.country__cField
        End Get
        Set
            Me.country__cField = value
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
    
    ''' <summary>
    ''' DataType:="date" maps this member to xs:date, so serialization writes only year, month and
    ''' day. Example: a stored value whose time of day is 14:30 is written with no time part, and
    ''' reading it back yields midnight of that day.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Date_From__c() As System.Nullable(Of Date)
        Get
            Return Me.date_From__cField
        End Get
        Set
            Me.date_From__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Must be True for Date_From__c to be written. Assigning Date_From__c does not set it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Date_From__cSpecified() As Boolean
        Get
            Return Me.date_From__cFieldSpecified
        End Get
        Set
            Me.date_From__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Also an xs:date. This class does not check Date_to__c against Date_From__c: a range whose
    ''' end is earlier than its start is stored and serialized as given.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property Date_to__c() As System.Nullable(Of Date)
        Get
            Return Me.date_to__cField
        End Get
        Set
            Me.date_to__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for Date_to__c. Setting only one of the two dates and its flag writes just
    ''' that date.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Date_to__cSpecified() As Boolean
        Get
            Return Me.date_to__cFieldSpecified
        End Get
        Set
            Me.date_to__cFieldSpecified = value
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
    Public Property Events() As QueryResult
        Get
            Return Me.eventsField
        End Get
        Set
            Me.eventsField = value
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Histories() As QueryResult
        Get
            Return Me.historiesField
        End Get
        Set
            Me.historiesField = value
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
    ''' Another xs:date member, so any time of day is dropped when it is written. It is gated by
    ''' LastActivityDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true)>  _
    Public Property LastActivityDate() As System.Nullable(Of Date)
        Get
            Return Me.lastActivityDateField
        End Get
        Set
            Me.lastActivityDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastActivityDateSpecified() As Boolean
        Get
            Return Me.lastActivityDateFieldSpecified
        End Get
        Set
            Me.lastActivityDateFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastChangeTo__c() As String
        Get
            Return Me.lastChangeTo__cField
        End Get
        Set
            Me.lastChangeTo__cField = value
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
    ''' No DataType here, so this is written as a full date and time. Compare LastActivityDate,
    ''' which keeps only the day.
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
    
    ''' <summary>
    ''' Nullable date-time that is written only when LastReferencedDateSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastReferencedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastReferencedDateField
        End Get
        Set
            Me.lastReferencedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastReferencedDateSpecified() As Boolean
        Get
            Return Me.lastReferencedDateFieldSpecified
        End Get
        Set
            Me.lastReferencedDateFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable date-time gated by LastViewedDateSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property LastViewedDate() As System.Nullable(Of Date)
        Get
            Return Me.lastViewedDateField
        End Get
        Set
            Me.lastViewedDateField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LastViewedDateSpecified() As Boolean
        Get
            Return Me.lastViewedDateFieldSpecified
        End Get
        Set
            Me.lastViewedDateFieldSpecified = value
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
    ''' Nullable Boolean. False and Nothing are both possible values, and neither is written unless
    ''' MassAction__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property MassAction__c() As System.Nullable(Of Boolean)
        Get
            Return Me.massAction__cField
        End Get
        Set
            Me.massAction__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for MassAction__c. It defaults to False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property MassAction__cSpecified() As Boolean
        Get
            Return Me.massAction__cFieldSpecified
        End Get
        Set
            Me.massAction__cFieldSpecified = value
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
    Public Property NetworkUserHistoryRecentToRecord() As QueryResult
        Get
            Return Me.networkUserHistoryRecentToRecordField
        End Get
        Set
            Me.networkUserHistoryRecentToRecordField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Notes() As QueryResult
        Get
            Return Me.notesField
        End Get
        Set
            Me.notesField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property NotesAndAttachments() As QueryResult
        Get
            Return Me.notesAndAttachmentsField
        End Get
        Set
            Me.notesAndAttachmentsField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property OpenActivities() As QueryResult
        Get
            Return Me.openActivitiesField
        End Get
        Set
            Me.openActivitiesField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nested Name object. It is not kept in step with OwnerId.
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
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SAP_Verkaufsb_ro__c() As String
        Get
            Return Me.sAP_Verkaufsb_ro__cField
        End Get
        Set
            Me.sAP_Verkaufsb_ro__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' String id member. Its name matches the Sales_Rep__c type that Sales_Rep__r holds, but this
    ''' member is a string and is independent of that object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__c() As String
        Get
            Return Me.sales_Rep__cField
        End Get
        Set
            Me.sales_Rep__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Related Sales_Rep__c object. A response may fill this, Sales_Rep__c, or both, and this class
    ''' does not reconcile them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Sales_Rep__r() As Sales_Rep__c
        Get
            Return Me.sales_Rep__rField
        End Get
        Set
            Me.sales_Rep__rField = value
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
    Public Property Tasks() As QueryResult
        Get
            Return Me.tasksField
        End Get
        Set
            Me.tasksField = value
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
    ''' Single nested UserRecordAccess object. When it is Nothing, it is written as a nil element
    ''' like the other reference members.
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
    
    ''' <summary>
    ''' String custom value stored next to VKORG__r.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VKORG__c() As String
        Get
            Return Me.vKORG__cField
        End Get
        Set
            Me.vKORG__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Related Subsidiary__c object, not synchronised with VKORG__c.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VKORG__r() As Subsidiary__c
        Get
            Return Me.vKORG__rField
        End Get
        Set
            Me.vKORG__rField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as text, so leading zeros in a code are kept exactly as assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property ZIP__c() As String
        Get
            Return Me.zIP__cField
        End Get
        Set
            Me.zIP__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The lowercase property name becomes the lowercase element name "description__c". XML names
    ''' are case-sensitive, so changing the case of the property would change the element it maps
    ''' to.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property description__c() As String
        Get
            Return Me.description__cField
        End Get
        Set
            Me.description__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as a full date-time because no DataType is set. It is written only when
    ''' lastchecked__cSpecified is True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property lastchecked__c() As System.Nullable(Of Date)
        Get
            Return Me.lastchecked__cField
        End Get
        Set
            Me.lastchecked__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Companion flag for lastchecked__c. The deserializer sets it to True when that element is
    ''' read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property lastchecked__cSpecified() As Boolean
        Get
            Return Me.lastchecked__cFieldSpecified
        End Get
        Set
            Me.lastchecked__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' A custom date-time kept separately from the LastModifiedDate member. The two are never
    ''' copied into each other here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property lastmodified__c() As System.Nullable(Of Date)
        Get
            Return Me.lastmodified__cField
        End Get
        Set
            Me.lastmodified__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Gates lastmodified__c in the same way as the other Specified flags.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property lastmodified__cSpecified() As Boolean
        Get
            Return Me.lastmodified__cFieldSpecified
        End Get
        Set
            Me.lastmodified__cFieldSpecified = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Boolean custom flag. Its output depends on valid__cSpecified.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property valid__c() As System.Nullable(Of Boolean)
        Get
            Return Me.valid__cField
        End Get
        Set
            Me.valid__cField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False. Until it is set, valid__c is left out even when it holds True or False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property valid__cSpecified() As Boolean
        Get
            Return Me.valid__cFieldSpecified
        End Get
        Set
            Me.valid__cFieldSpecified = value
        End Set
    End Property
End Class

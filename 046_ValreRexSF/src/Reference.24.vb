' Defines the data classes that XmlSerializer maps to and from records in the
' urn:sobject.enterprise.soap.sforce.com namespace. The records are setup audit entries, session
' permission set activations, auth sessions, and tag, history and assignment records tied to a
' Serviceteam__c object. All six classes derive from sObject and keep every value in a private
' backing field behind a plain Get/Set property, with no validation or logic, so the XML holds
' exactly what a caller assigned. Value-typed members are paired with an XmlIgnore'd ...Specified
' flag that the serializer reads before writing and sets after reading. Related records appear
' twice, as a nested object and as a separate Id string, and nothing here keeps the two in step.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' SetupAuditTrail holds one setup-change entry: the text fields Action, Display, Section,
''' DelegateUser and ResponsibleNamespacePrefix, plus who created it and when. XmlTypeAttribute puts
''' the type in the sobject enterprise namespace, which is part of how the serializer names and
''' matches it in XML. Serializable lets runtime serializers copy the private fields directly, so
''' renaming a field can affect those paths even though XML uses the property names.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SetupAuditTrail
	Inherits sObject
	
	''' <summary>
	''' String fields need no Specified flag. A Nothing value is still written, as an element marked
	''' xsi:nil, because every string property here has IsNullable:=true. An element missing from
	''' incoming XML simply leaves the field Nothing.
	''' </summary>
	Private actionField As String
	
	''' <summary>
	''' Holds the nested User record, while createdByIdField holds only its Id string. The two are
	''' set independently, so changing the creator means assigning both or the outgoing XML
	''' disagrees with itself.
	''' </summary>
	Private createdByField As User
	
	Private createdByIdField As String
	
	''' <summary>
	''' The date is Nullable(Of Date) and is still paired with createdDateFieldSpecified. The
	''' serializer consults the flag before writing, so a date set here without the flag is dropped
	''' from the output.
	''' </summary>
	Private createdDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Boolean fields start False, so a newly constructed object writes no CreatedDate element
	''' until this flag is set True.
	''' </summary>
	Private createdDateFieldSpecified As Boolean
	
	''' <summary>
	''' Plain string with no format check; Nothing and empty text are both stored as given.
	''' </summary>
	Private delegateUserField As String
	
	Private displayField As String
	
	Private responsibleNamespacePrefixField As String
	
	Private sectionField As String
	
	''' <summary>
	''' No ElementName is given, so the property name Action becomes the XML element name. Renaming
	''' this or any other serialized property here changes the wire format, and element names are
	''' matched case-sensitively.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Action() As String
		Get
			Return Me.actionField
		End Get
		Set
			Me.actionField = value
		End Set
	End Property
	
	''' <summary>
	''' The nested User is serialized as a full child element under CreatedBy. Its own content is
	''' written by the User type's members, not by anything in this class.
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
	''' Reading XML that contains a CreatedDate element sets both this value and
	''' CreatedDateSpecified to True. Assigning a value in code sets only the value, so the caller
	''' must raise the flag before sending.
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
	''' XmlIgnore keeps the flag itself out of the XML. The serializer finds it by the name
	''' CreatedDate plus the Specified suffix, so renaming either property without the other
	''' silently breaks the pairing.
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
	Public Property DelegateUser() As String
		Get
			Return Me.delegateUserField
		End Get
		Set
			Me.delegateUserField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Display() As String
		Get
			Return Me.displayField
		End Get
		Set
			Me.displayField = value
		End Set
	End Property
	
	''' <summary>
	''' Free text with no check on form or length; the value is passed through to the XML unchanged.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ResponsibleNamespacePrefix() As String
		Get
			Return Me.responsibleNamespacePrefixField
		End Get
		Set
			Me.responsibleNamespacePrefixField = value
		End Set
	End Property
	
	''' <summary>
	''' Last member of the class. No ordering or relationship between Section and the other text
	''' fields is enforced here.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Section() As String
		Get
			Return Me.sectionField
		End Get
		Set
			Me.sectionField = value
		End Set
	End Property
End Class

''' <summary>
''' SessionPermSetActivation ties an auth session, a permission set and a user together, with
''' creation and modification audit values. Five lookups (AuthSession, CreatedBy, LastModifiedBy,
''' PermissionSet, User) each come with a matching Id string that is stored separately. Four
''' nullable members carry their own Specified flags: CreatedDate, IsDeleted, LastModifiedDate and
''' SystemModstamp.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class SessionPermSetActivation
	Inherits sObject
	
	''' <summary>
	''' Typed as the AuthSession class defined later in this file. That class in turn exposes
	''' SessionPermSetActivations as a QueryResult, so the two types refer to each other.
	''' </summary>
	Private authSessionField As AuthSession
	
	Private authSessionIdField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private descriptionField As String
	
	''' <summary>
	''' With a Nullable(Of Boolean) plus a flag there are three outcomes on write. Flag False omits
	''' the element. Flag True with Nothing writes a nil element. Flag True with True or False
	''' writes that value.
	''' </summary>
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private permissionSetField As PermissionSet
	
	Private permissionSetIdField As String
	
	''' <summary>
	''' Each of the four flags in this class is independent. Setting LastModifiedDateSpecified, for
	''' example, does not cause SystemModstamp to be written.
	''' </summary>
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private userField As User
	
	Private userIdField As String
	
	''' <summary>
	''' When the AuthSession element is absent from incoming XML, this stays Nothing even if
	''' AuthSessionId was filled. Code reading the record should not assume the nested object
	''' accompanies the Id.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AuthSession() As AuthSession
		Get
			Return Me.authSessionField
		End Get
		Set
			Me.authSessionField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AuthSessionId() As String
		Get
			Return Me.authSessionIdField
		End Get
		Set
			Me.authSessionIdField = value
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
	Public Property Description() As String
		Get
			Return Me.descriptionField
		End Get
		Set
			Me.descriptionField = value
		End Set
	End Property
	
	''' <summary>
	''' The value is only written when IsDeletedSpecified is True. A value of False with the flag
	''' False therefore looks identical on the wire to no value at all.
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
	''' Defaults to False like every Specified field, so after construction none of this class's
	''' value-typed members are written until their flags are set.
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
	''' The property shares the name of its type, PermissionSet. The XML element is named
	''' PermissionSet, and the Id string goes in the separate PermissionSetId element.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property PermissionSet() As PermissionSet
		Get
			Return Me.permissionSetField
		End Get
		Set
			Me.permissionSetField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property PermissionSetId() As String
		Get
			Return Me.permissionSetIdField
		End Get
		Set
			Me.permissionSetIdField = value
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
	''' Nested User record for the activation; UserId holds the Id string and is written as its own
	''' element.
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
End Class

''' <summary>
''' AuthSession describes one login session. It holds creation and modification dates, LoginGeo and
''' LoginHistory lookups, string descriptors such as LoginType, SessionType, SessionSecurityLevel,
''' SourceIp and UserType, and a NumSecondsValid count. SessionPermSetActivations links back to the
''' activation records as a QueryResult, and Users/UsersId name the session's user.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AuthSession
	Inherits sObject
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	''' <summary>
	''' A nullable Boolean with its own flag, following the same three-way write rule as the other
	''' flagged members.
	''' </summary>
	Private isCurrentField As System.Nullable(Of Boolean)
	
	Private isCurrentFieldSpecified As Boolean
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private loginGeoField As LoginGeo
	
	Private loginGeoIdField As String
	
	Private loginHistoryField As LoginHistory
	
	Private loginHistoryIdField As String
	
	Private loginTypeField As String
	
	Private logoutUrlField As String
	
	''' <summary>
	''' The only Integer member in this file. Like the dates, it is written only when its flag is
	''' True. No range check is applied, so zero or negative values are stored and sent as given.
	''' </summary>
	Private numSecondsValidField As System.Nullable(Of Integer)
	
	Private numSecondsValidFieldSpecified As Boolean
	
	Private parentIdField As String
	
	''' <summary>
	''' Child records arrive wrapped in a QueryResult rather than a list. The field stays Nothing
	''' when the incoming XML has no SessionPermSetActivations element.
	''' </summary>
	Private sessionPermSetActivationsField As QueryResult
	
	Private sessionSecurityLevelField As String
	
	Private sessionTypeField As String
	
	Private sourceIpField As String
	
	Private userTypeField As String
	
	''' <summary>
	''' Named Users, although it holds a single User record. Because the property name is the
	''' element name, the XML element is also Users.
	''' </summary>
	Private usersField As User
	
	Private usersIdField As String
	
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
	Public Property IsCurrent() As System.Nullable(Of Boolean)
		Get
			Return Me.isCurrentField
		End Get
		Set
			Me.isCurrentField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsCurrentSpecified() As Boolean
		Get
			Return Me.isCurrentFieldSpecified
		End Get
		Set
			Me.isCurrentFieldSpecified = value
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
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property LoginHistory() As LoginHistory
		Get
			Return Me.loginHistoryField
		End Get
		Set
			Me.loginHistoryField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property LoginHistoryId() As String
		Get
			Return Me.loginHistoryIdField
		End Get
		Set
			Me.loginHistoryIdField = value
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
	''' The count is held as given; nothing here converts it to a TimeSpan or checks it against the
	''' date fields.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property NumSecondsValid() As System.Nullable(Of Integer)
		Get
			Return Me.numSecondsValidField
		End Get
		Set
			Me.numSecondsValidField = value
		End Set
	End Property
	
	''' <summary>
	''' Example: NumSecondsValid = 3600 with this flag True writes a NumSecondsValid element
	''' containing 3600. With the flag left False, the same 3600 is not written at all.
	''' </summary>
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property NumSecondsValidSpecified() As Boolean
		Get
			Return Me.numSecondsValidFieldSpecified
		End Get
		Set
			Me.numSecondsValidFieldSpecified = value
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
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SessionPermSetActivations() As QueryResult
		Get
			Return Me.sessionPermSetActivationsField
		End Get
		Set
			Me.sessionPermSetActivationsField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SessionSecurityLevel() As String
		Get
			Return Me.sessionSecurityLevelField
		End Get
		Set
			Me.sessionSecurityLevelField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property SessionType() As String
		Get
			Return Me.sessionTypeField
		End Get
		Set
			Me.sessionTypeField = value
		End Set
	End Property
	
	''' <summary>
	''' The address is kept as plain text; there is no parsing or format validation.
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
	Public Property UserType() As String
		Get
			Return Me.userTypeField
		End Get
		Set
			Me.userTypeField = value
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
	
	''' <summary>
	''' Id string of the user, stored apart from the Users record above.
	''' </summary>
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

''' <summary>
''' Serviceteam__Tag is a tag attached to a Serviceteam__c record. Item/ItemId identify the tagged
''' record and TagDefinition/TagDefinitionId the tag definition, while Name and Type are free
''' strings. CreatedDate, IsDeleted and SystemModstamp are each written only when their own
''' Specified flag is True.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Serviceteam__Tag
	Inherits sObject
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	''' <summary>
	''' Typed as Serviceteam__c, so the nested element is read and written with that class's
	''' members. ItemId carries the plain Id alongside it.
	''' </summary>
	Private itemField As Serviceteam__c
	
	Private itemIdField As String
	
	Private nameField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private tagDefinitionField As TagDefinition
	
	Private tagDefinitionIdField As String
	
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
	''' The property is called Item but holds a Serviceteam__c, so the XML element is named Item
	''' regardless of the record's type.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Item() As Serviceteam__c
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
	''' Free string; no fixed set of allowed values is enforced here.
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
''' Serviceteam__History records one field change on a Serviceteam__c. Field names the changed
''' field, OldValue and NewValue hold the values before and after, and Parent/ParentId identify the
''' changed record. Unlike the classes above, CreatedBy is typed Name rather than User.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Serviceteam__History
	Inherits sObject
	
	''' <summary>
	''' Typed Name here, whereas CreatedBy is a User in SetupAuditTrail and
	''' SessionPermSetActivation. Code moving creators between these classes has to handle the two
	''' types separately.
	''' </summary>
	Private createdByField As Name
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private fieldField As String
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	''' <summary>
	''' Declared Object so that values of any field type can be held. XmlSerializer writes the
	''' runtime type as an xsi:type attribute and uses it again when reading, so only types the
	''' serializer knows can round-trip.
	''' </summary>
	Private newValueField As Object
	
	Private oldValueField As Object
	
	Private parentField As Serviceteam__c
	
	Private parentIdField As String
	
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
	Public Property Field() As String
		Get
			Return Me.fieldField
		End Get
		Set
			Me.fieldField = value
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
	''' The declared type says nothing about the content. Readers should test the runtime type, for
	''' example TypeOf NewValue Is String, before casting, and expect Nothing when the element is
	''' nil or absent.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property NewValue() As Object
		Get
			Return Me.newValueField
		End Get
		Set
			Me.newValueField = value
		End Set
	End Property
	
	''' <summary>
	''' OldValue and NewValue are independent, so one may be Nothing while the other holds a value,
	''' and their runtime types need not match.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property OldValue() As Object
		Get
			Return Me.oldValueField
		End Get
		Set
			Me.oldValueField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Parent() As Serviceteam__c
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
End Class

''' <summary>
''' ServiceteamCompanyProductAssignment__c links a Serviceteam__c to a Subsidiary__c and carries a
''' productHierarchy__c string. Each link is held as an Id string (Serviceteam__c, Subsidiary__c)
''' and as a nested record (Serviceteam__r, Subsidiary__r). Twenty members are QueryResult child
''' collections, and the rest are audit, ownership and currency values.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class ServiceteamCompanyProductAssignment__c
	Inherits sObject
	
	''' <summary>
	''' Each QueryResult member stays Nothing unless the incoming XML contained that child element.
	''' Callers must check for Nothing before reading records from it.
	''' </summary>
	Private attachedContentDocumentsField As QueryResult
	
	Private attachedContentNotesField As QueryResult
	
	Private attachmentsField As QueryResult
	
	Private combinedAttachmentsField As QueryResult
	
	Private contentDocumentLinksField As QueryResult
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	''' <summary>
	''' The code is kept as an unchecked string; nothing here validates it against currency codes.
	''' </summary>
	Private currencyIsoCodeField As String
	
	Private duplicateRecordItemsField As QueryResult
	
	Private emailsField As QueryResult
	
	Private eventRelationsField As QueryResult
	
	Private feedSubscriptionsForEntityField As QueryResult
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private lookedUpFromActivitiesField As QueryResult
	
	Private nameField As String
	
	Private networkUserHistoryRecentToRecordField As QueryResult
	
	Private notesField As QueryResult
	
	Private notesAndAttachmentsField As QueryResult
	
	''' <summary>
	''' Owner is typed Name, while CreatedBy and LastModifiedBy in this class are User. OwnerId
	''' holds the matching Id string.
	''' </summary>
	Private ownerField As Name
	
	Private ownerIdField As String
	
	Private parentEntitiesField As QueryResult
	
	Private processInstancesField As QueryResult
	
	Private processStepsField As QueryResult
	
	Private recordAssociatedGroupsField As QueryResult
	
	''' <summary>
	''' Id string of the linked Serviceteam__c record. The full record lives in serviceteam__rField,
	''' and setting one does not update the other.
	''' </summary>
	Private serviceteam__cField As String
	
	Private serviceteam__rField As Serviceteam__c
	
	''' <summary>
	''' Id string of the linked Subsidiary__c record. Its nested counterpart is subsidiary__rField,
	''' and the two are set independently.
	''' </summary>
	Private subsidiary__cField As String
	
	Private subsidiary__rField As Subsidiary__c
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private tagsField As QueryResult
	
	Private taskRelationsField As QueryResult
	
	Private topicAssignmentsField As QueryResult
	
	''' <summary>
	''' Nested access record with no Id counterpart, unlike the other lookups in this class.
	''' </summary>
	Private userRecordAccessField As UserRecordAccess
	
	''' <summary>
	''' Declared last, after the alphabetical run of the other fields. XmlSerializer writes elements
	''' in property declaration order, so productHierarchy__c appears last in the XML and moving it
	''' changes the element order.
	''' </summary>
	Private productHierarchy__cField As String
	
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
	
	''' <summary>
	''' The element Serviceteam__c carries only the Id string. Serviceteam__r is where the related
	''' record's own fields appear.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Serviceteam__c() As String
		Get
			Return Me.serviceteam__cField
		End Get
		Set
			Me.serviceteam__cField = value
		End Set
	End Property
	
	''' <summary>
	''' When the XML includes the related record, it is deserialized into a Serviceteam__c instance
	''' here. Otherwise this stays Nothing even if the Id above is set.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Serviceteam__r() As Serviceteam__c
		Get
			Return Me.serviceteam__rField
		End Get
		Set
			Me.serviceteam__rField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Subsidiary__c() As String
		Get
			Return Me.subsidiary__cField
		End Get
		Set
			Me.subsidiary__cField = value
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as Serviceteam__r: the nested Subsidiary__c record, filled only when the XML
	''' carries it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Subsidiary__r() As Subsidiary__c
		Get
			Return Me.subsidiary__rField
		End Get
		Set
			Me.subsidiary__rField = value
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
	''' The lowercase name is used verbatim as the element name, so the XML must spell it
	''' productHierarchy__c exactly. Capitalizing the property would stop it matching incoming
	''' elements.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property productHierarchy__c() As String
		Get
			Return Me.productHierarchy__cField
		End Get
		Set
			Me.productHierarchy__cField = value
		End Set
	End Property
End Class

''' <summary>
''' Holds one account team member record for exchange with the
''' urn:sobject.enterprise.soap.sforce.com namespace, as pass-through properties over private
''' fields. XmlSerializer creates the object with the parameterless constructor, hands each element
''' it reads to the matching setter, and reads the getters when writing. No property validates or
''' transforms its value. The related account, creator, modifier and member user each appear as an
''' object and an Id string held in separate fields. Nullable dates and IsDeleted pair with
''' XmlIgnore'd Specified flags that decide whether they are emitted.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AccountTeamMember
	Inherits sObject
	
	''' <summary>
	''' Only calls the sObject base constructor; XmlSerializer needs this public parameterless form
	''' to build instances while reading.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Account() As Account
		Get
			Return Me.accountField
		End Get
		Set
			Me.accountField = value
		End Set
	End Property
	
	''' <summary>
	''' The access-level strings for account, case, contact and opportunity are free text here, so a
	''' value such as an empty string goes out unchanged.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountAccessLevel() As String
		Get
			Return Me.accountAccessLevelField
		End Get
		Set
			Me.accountAccessLevelField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountId() As String
		Get
			Return Me.accountIdField
		End Get
		Set
			Me.accountIdField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property CaseAccessLevel() As String
		Get
			Return Me.caseAccessLevelField
		End Get
		Set
			Me.caseAccessLevelField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ContactAccessLevel() As String
		Get
			Return Me.contactAccessLevelField
		End Get
		Set
			Me.contactAccessLevelField = value
		End Set
	End Property
	
	''' <summary>
	''' CreatedBy and CreatedById can disagree, and a message may fill only one of them, so code
	''' that needs the creator should check both.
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
	''' Both this property and CreatedDateSpecified must be set for the date to be written. Example:
	''' CreatedDate set with the flag False gives no element, while the flag True with Nothing gives
	''' xsi:nil.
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
	Public Property IsDeleted() As System.Nullable(Of Boolean)
		Get
			Return Me.isDeletedField
		End Get
		Set
			Me.isDeletedField = value
		End Set
	End Property
	
	''' <summary>
	''' XmlIgnore keeps the flag out of the XML. XmlSerializer pairs it with IsDeleted by name, so
	''' renaming either property breaks the pairing and the flag is no longer consulted.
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
	Public Property OpportunityAccessLevel() As String
		Get
			Return Me.opportunityAccessLevelField
		End Get
		Set
			Me.opportunityAccessLevelField = value
		End Set
	End Property
	
	''' <summary>
	''' A plain string with no Specified flag: Nothing is still written, as an xsi:nil element,
	''' rather than omitted.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property PhotoUrl() As String
		Get
			Return Me.photoUrlField
		End Get
		Set
			Me.photoUrlField = value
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
	''' Its name must stay SystemModstamp followed by Specified, or XmlSerializer stops linking it
	''' to SystemModstamp.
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
	''' TeamMemberRole and Title are stored verbatim, with no check against any list of allowed
	''' values.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property TeamMemberRole() As String
		Get
			Return Me.teamMemberRoleField
		End Get
		Set
			Me.teamMemberRoleField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Title() As String
		Get
			Return Me.titleField
		End Get
		Set
			Me.titleField = value
		End Set
	End Property
	
	''' <summary>
	''' The property named User has type User; the UserId string beside it is stored separately and
	''' is not filled from it.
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
	
	Private accountField As Account
	
	Private accountAccessLevelField As String
	
	Private accountIdField As String
	
	Private caseAccessLevelField As String
	
	Private contactAccessLevelField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Defaults to False, so a new instance omits CreatedDate until the flag is set.
	''' </summary>
	Private createdDateFieldSpecified As Boolean
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private opportunityAccessLevelField As String
	
	Private photoUrlField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	Private systemModstampFieldSpecified As Boolean
	
	Private teamMemberRoleField As String
	
	Private titleField As String
	
	Private userField As User
	
	''' <summary>
	''' Like the other backing fields, this holds whatever was last assigned by a setter or by
	''' XmlSerializer, with no default value.
	''' </summary>
	Private userIdField As String
End Class

''' <summary>
''' Represents one account sharing row for the urn:sobject.enterprise.soap.sforce.com namespace, as
''' serializable properties over private fields with no logic. XmlSerializer creates the object
''' through the parameterless constructor, fills the fields through the setters when reading, and
''' reads the getters when writing. The four access-level strings are stored as given, with no check
''' on their values. IsDeleted and LastModifiedDate are paired with XmlIgnore'd Specified flags that
''' control whether those elements appear.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AccountShare
	Inherits sObject
	
	''' <summary>
	''' Runs only the sObject base constructor, so access levels, ids and objects start as Nothing
	''' and the Specified flags as False; XmlSerializer relies on this parameterless form.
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
	''' The value is stored verbatim, so an unexpected or empty string is accepted and passes into
	''' the XML unchanged.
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
	
	''' <summary>
	''' Held apart from the Account object property; setting one leaves the other as it was.
	''' </summary>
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
	''' Written only while IsDeletedSpecified is True; otherwise the element is dropped even when a
	''' value is set.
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
	''' Pairs with LastModifiedDateSpecified, which XmlSerializer sets True on reading a
	''' LastModifiedDate element; test that flag to tell a sent value from an absent one.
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
	Public Property OpportunityAccessLevel() As String
		Get
			Return Me.opportunityAccessLevelField
		End Get
		Set
			Me.opportunityAccessLevelField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property RowCause() As String
		Get
			Return Me.rowCauseField
		End Get
		Set
			Me.rowCauseField = value
		End Set
	End Property
	
	''' <summary>
	''' UserOrGroup is typed Name, unlike LastModifiedBy, which is typed User. The UserOrGroupId
	''' string below is not kept in step with it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property UserOrGroup() As Name
		Get
			Return Me.userOrGroupField
		End Get
		Set
			Me.userOrGroupField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property UserOrGroupId() As String
		Get
			Return Me.userOrGroupIdField
		End Get
		Set
			Me.userOrGroupIdField = value
		End Set
	End Property
	
	Private accountField As Account
	
	Private accountAccessLevelField As String
	
	Private accountIdField As String
	
	Private caseAccessLevelField As String
	
	Private contactAccessLevelField As String
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Defaults to False, so IsDeleted is left out of serialized output until a caller sets this
	''' flag.
	''' </summary>
	Private isDeletedFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private opportunityAccessLevelField As String
	
	Private rowCauseField As String
	
	Private userOrGroupField As Name
	
	''' <summary>
	''' As with the other reference properties, IsNullable on UserOrGroupId makes a Nothing value
	''' serialize as xsi:nil rather than vanish.
	''' </summary>
	Private userOrGroupIdField As String
End Class

''' <summary>
''' Carries one account tag record between the program and SOAP XML in the
''' urn:sobject.enterprise.soap.sforce.com namespace, as getter and setter pairs over private fields
''' with no logic. The tagged record appears as the Item property, typed Account, plus an ItemId
''' string. The tag definition likewise appears as an object plus an Id, and each half of these
''' pairs is stored separately. CreatedDate, IsDeleted and SystemModstamp each carry a Specified
''' flag that decides whether they are emitted.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AccountTag
	Inherits sObject
	
	''' <summary>
	''' Parameterless so that XmlSerializer can construct the object; fields start at Nothing and
	''' the Specified flags at False.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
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
	''' Setting IsDeleted without also setting IsDeletedSpecified = True leaves the element out of
	''' the XML.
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
	''' Item is typed Account in this class, so only an Account or a subtype of it can be assigned
	''' here.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Item() As Account
		Get
			Return Me.itemField
		End Get
		Set
			Me.itemField = value
		End Set
	End Property
	
	''' <summary>
	''' ItemId is not derived from Item; a caller that changes one has to change the other itself.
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
	
	''' <summary>
	''' The TagDefinition object and the TagDefinitionId string are independent fields, and neither
	''' setter updates the other.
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
	''' Type and Name are plain strings stored as given; a Nothing value is written as xsi:nil.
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
	
	Private createdDateField As System.Nullable(Of Date)
	
	Private createdDateFieldSpecified As Boolean
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private itemField As Account
	
	Private itemIdField As String
	
	Private nameField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	''' <summary>
	''' Defaults to False, which keeps SystemModstamp out of the output of a new instance.
	''' </summary>
	Private systemModstampFieldSpecified As Boolean
	
	Private tagDefinitionField As TagDefinition
	
	Private tagDefinitionIdField As String
	
	Private typeField As String
End Class

''' <summary>
''' Holds one account-partner record as a bag of properties that XmlSerializer reads from and writes
''' to SOAP XML in the urn:sobject.enterprise.soap.sforce.com namespace. Each property is a getter
''' and setter over a private field with no logic, so values pass through unchanged in both
''' directions. Related records appear twice, as an object such as AccountFrom or CreatedBy and as
''' an Id string. The object and its Id are held in separate fields that no setter keeps in step.
''' Nullable value properties pair with an XmlIgnore'd Specified flag that decides whether their
''' element is written.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class AccountPartner
	Inherits sObject
	
	''' <summary>
	''' XmlSerializer needs this public parameterless constructor to create instances while reading
	''' a message. It only runs the sObject base constructor, so every field starts at Nothing and
	''' every Specified flag at False.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsNullable:=true makes XmlSerializer write a Nothing reference as an empty element marked
	''' xsi:nil="true" rather than leaving the element out.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountFrom() As Account
		Get
			Return Me.accountFromField
		End Get
		Set
			Me.accountFromField = value
		End Set
	End Property
	
	''' <summary>
	''' Assigning an Id here does not touch accountFromField. A deserialized message may fill either
	''' the object, the Id, both or neither, so code that needs the partner account has to check
	''' both properties.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountFromId() As String
		Get
			Return Me.accountFromIdField
		End Get
		Set
			Me.accountFromIdField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountTo() As Account
		Get
			Return Me.accountToField
		End Get
		Set
			Me.accountToField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccountToId() As String
		Get
			Return Me.accountToIdField
		End Get
		Set
			Me.accountToIdField = value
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
	''' A date set here is written only while CreatedDateSpecified is True. Example: setting
	''' CreatedDate alone and serializing gives no CreatedDate element, while setting the flag True
	''' with CreatedDate = Nothing gives an xsi:nil element.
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
	''' XmlIgnore keeps this flag out of the XML itself. XmlSerializer finds it through the
	''' CreatedDate-plus-Specified naming convention, reads it when writing, and sets it True when
	''' it meets a CreatedDate element while reading.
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
	''' Follows the same pairing as CreatedDate: a False IsDeletedSpecified hides even a non-Nothing
	''' value, so both properties must be set together.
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
	''' Three states can reach the XML. With the flag False the element is omitted; with the flag
	''' True and Nothing, xsi:nil is sent; with the flag True and a value, true or false is sent.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property IsPrimary() As System.Nullable(Of Boolean)
		Get
			Return Me.isPrimaryField
		End Get
		Set
			Me.isPrimaryField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlIgnoreAttribute()>  _
	Public Property IsPrimarySpecified() As Boolean
		Get
			Return Me.isPrimaryFieldSpecified
		End Get
		Set
			Me.isPrimaryFieldSpecified = value
		End Set
	End Property
	
	''' <summary>
	''' The LastModifiedBy object and the LastModifiedById string below are stored apart, and
	''' neither setter copies or checks the other.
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
	''' The Opportunity object and the OpportunityId string live in separate fields, in the same way
	''' as the account pairs above.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Opportunity() As Opportunity
		Get
			Return Me.opportunityField
		End Get
		Set
			Me.opportunityField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property OpportunityId() As String
		Get
			Return Me.opportunityIdField
		End Get
		Set
			Me.opportunityIdField = value
		End Set
	End Property
	
	''' <summary>
	''' Only an Id string is held for the reverse partner; this class has no object property to go
	''' with it.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property ReversePartnerId() As String
		Get
			Return Me.reversePartnerIdField
		End Get
		Set
			Me.reversePartnerIdField = value
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Role() As String
		Get
			Return Me.roleField
		End Get
		Set
			Me.roleField = value
		End Set
	End Property
	
	''' <summary>
	''' SystemModstampSpecified becomes True only when a read message contains this element. When
	''' the element is missing, the value stays Nothing and the flag stays False, so the flag tells
	''' whether the value came from the message.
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
	''' The backing fields hold whatever the setters or XmlSerializer last assigned. None of them is
	''' initialised here, so references start as Nothing.
	''' </summary>
	Private accountFromField As Account
	
	Private accountFromIdField As String
	
	Private accountToField As Account
	
	Private accountToIdField As String
	
	Private createdByField As User
	
	Private createdByIdField As String
	
	Private createdDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Companion of createdDateField; its default of False means a newly constructed instance
	''' leaves CreatedDate out of its output.
	''' </summary>
	Private createdDateFieldSpecified As Boolean
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private isPrimaryField As System.Nullable(Of Boolean)
	
	Private isPrimaryFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private opportunityField As Opportunity
	
	Private opportunityIdField As String
	
	Private reversePartnerIdField As String
	
	Private roleField As String
	
	Private systemModstampField As System.Nullable(Of Date)
	
	''' <summary>
	''' Like the other Specified flags, this changes only through its property or when XmlSerializer
	''' reads a SystemModstamp element.
	''' </summary>
	Private systemModstampFieldSpecified As Boolean
End Class

''' <summary>
''' Represents one sharing row for an Account_Classification__c record in the
''' urn:sobject.enterprise.soap.sforce.com namespace, as serializable properties over private fields
''' with no logic. XmlSerializer builds the object through the parameterless constructor and moves
''' values in and out through the setters and getters. The parent record and the user or group each
''' appear as an object plus an Id string stored separately. IsDeleted and LastModifiedDate use
''' Specified flags that decide whether they are written.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:sobject.enterprise.soap.sforce.com")>  _
Public Class Account_Classification__Share
	Inherits sObject
	
	''' <summary>
	''' Calls only the sObject base constructor; XmlSerializer needs this public parameterless form
	''' to create instances while reading.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' AccessLevel is stored verbatim, so an empty or unexpected value goes into the XML unchanged.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property AccessLevel() As String
		Get
			Return Me.accessLevelField
		End Get
		Set
			Me.accessLevelField = value
		End Set
	End Property
	
	''' <summary>
	''' Written only while IsDeletedSpecified is True; a value set without the flag is silently left
	''' out.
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
	''' The Parent object and the ParentId string are independent; setting one does not change the
	''' other.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
	Public Property Parent() As Account_Classification__c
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
	''' Typed as Name rather than User; UserOrGroupId is kept in its own field and is not read from
	''' this object.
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
	
	Private accessLevelField As String
	
	Private isDeletedField As System.Nullable(Of Boolean)
	
	Private isDeletedFieldSpecified As Boolean
	
	Private lastModifiedByField As User
	
	Private lastModifiedByIdField As String
	
	Private lastModifiedDateField As System.Nullable(Of Date)
	
	''' <summary>
	''' Defaults to False, so LastModifiedDate stays out of the output until this flag is set, or
	''' until XmlSerializer finds the element while reading.
	''' </summary>
	Private lastModifiedDateFieldSpecified As Boolean
	
	Private parentField As Account_Classification__c
	
	Private parentIdField As String
	
	Private rowCauseField As String
	
	Private userOrGroupField As Name
	
	''' <summary>
	''' The last backing field; like the others, it starts as Nothing and is serialized as xsi:nil
	''' while empty.
	''' </summary>
	Private userOrGroupIdField As String
End Class

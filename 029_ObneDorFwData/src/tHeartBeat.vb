' Persists a heartbeat row through XPO that pairs a user Oid with a machine name and a timestamp,
' with setters routed through SetPropertyValue. The nested FieldsClass and the lazily created
' shared Fields instance give typed operands for building criteria over UzivatelOid and DatumCas.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.oAplikacna)>
Public Class tHeartBeat
	Inherits XPObjectBase

	Public Sub New(session As UnitOfWorkSun)
		MyBase.New(session)
	End Sub


	''' <summary>
	''' New System.Guid starts as Guid.Empty, so a new row refers to no user until UzivatelOid is
	''' set.
	''' </summary>
	Private _UzivatelOid As New System.Guid
	Public Property UzivatelOid() As System.Guid
		Get
			Return _UzivatelOid
		End Get
		Set(value As System.Guid)
			SetPropertyValue(Of Guid)("UzivatelOid", _UzivatelOid, value)
		End Set
	End Property

	Private _sPcName As String
	Public Property sPcName As String
		Get
			Return _sPcName
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("sPcName", _sPcName, value)
		End Set
	End Property

	Private _DatumCas As DateTime
	Public Property DatumCas As DateTime
		Get
			Return _DatumCas
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)("DatumCas", _DatumCas, value)
		End Set
	End Property

	Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass
		Public Sub New()
		End Sub
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub
		Public ReadOnly Property UzivatelOid As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("UzivatelOid"))
			End Get
		End Property
		Public ReadOnly Property DatumCas As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DatumCas"))
			End Get
		End Property
	End Class
	''' <summary>
	''' Created on first access and then reused. sPcName has no operand in FieldsClass, so criteria
	''' on it must name the property as a string.
	''' </summary>
	Public Shared ReadOnly Property Fields() As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
			Return _Fields
		End Get
	End Property
	Private Shared _Fields As FieldsClass

End Class

' Stores configuration values as one persistent XPO object. These include connection settings
' under the Xapi prefix, a data path, the last import time, several behaviour flags, a
' data-version number, a reference to an Organizacia, a license enum, a user count and an
' activation code. Every setter goes through SetPropertyValue, so XPO tracks each edit before the
' object is saved. No save or delete hook is overridden, so persistence follows the base class
' unchanged. The nested FieldsClass, reached through the shared Fields property, supplies criteria
' operands, including a typed path into the referenced Organizacia.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports CalvoBex.ObneDor.CRM


Namespace System
Public Class VseobecneNastaveniaGlobal
	Inherits XPObjectObneDor
	Public Sub New()
	End Sub

	''' <summary>
	''' Binds the object to the given session, which owns loading and committing its values.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub


	Private _Oid As Guid
	''' <summary>
	''' XPO fills this Guid key when a new object is saved, so callers need not assign it.
	''' </summary>
	<Key(AutoGenerate:=True)>
	Public Property Oid() As Guid
		Get
			Return _Oid
		End Get
		Set(ByVal value As Guid)
			' As in every setter here, SetPropertyValue updates the field by reference and raises
			' the change notification; assigning the field directly would leave the change
			' untracked.
			SetPropertyValue("Oid", _Oid, value)
		End Set
	End Property


	Private _useXapi As Boolean
	''' <summary>
	''' UseXapi is a stored flag only; nothing in this class ties the Xapi values below to it.
	''' </summary>
	Public Property UseXapi() As Boolean
		Get
			Return _useXapi
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("UseXapi", _useXapi, value)
		End Set
	End Property

	Private _xapiServer As String
	Public Property XapiServer() As String
		Get
			Return _xapiServer
		End Get
		Set(ByVal value As String)
			SetPropertyValue("XapiServer", _xapiServer, value)
		End Set
	End Property

	Private _xapiUser As String
	Public Property XapiUser() As String
		Get
			Return _xapiUser
		End Get
		Set(ByVal value As String)
			SetPropertyValue("XapiUser", _xapiUser, value)
		End Set
	End Property

	Private _xapiPassword As String
	Public Property XapiPassword() As String
		Get
			Return _xapiPassword
		End Get
		Set(ByVal value As String)
			SetPropertyValue("XapiPassword", _xapiPassword, value)
		End Set
	End Property

	Private _xapiFolder As String
	Public Property XapiFolder() As String
		Get
			Return _xapiFolder
		End Get
		Set(ByVal value As String)
			SetPropertyValue("XapiFolder", _xapiFolder, value)
		End Set
	End Property

	Private _xapiPredvolba As Integer
	Public Property XapiPredvolba() As Integer
		Get
			Return _xapiPredvolba
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("XapiPredvolba", _xapiPredvolba, value)
		End Set
	End Property


	Private _xapiReverz As Boolean
	Public Property XapiReverz() As Boolean
		Get
			Return _xapiReverz
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("XapiReverz", _xapiReverz, value)
		End Set
	End Property

	Private _xapiRefreshInterval As Integer
	''' <summary>
	''' An Integer that defaults to 0 until set; no range is enforced here.
	''' </summary>
	Public Property XapiRefreshInterval() As Integer
		Get
			Return _xapiRefreshInterval
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("XapiRefreshInterval", _xapiRefreshInterval, value)
		End Set
	End Property

	Private _EcoSunDataCesta As String
	Public Property EcoSunDataCesta() As String
		Get
			Return _EcoSunDataCesta
		End Get
		Set(ByVal value As String)
			SetPropertyValue("EcoSunDataCesta", _EcoSunDataCesta, value)
		End Set
	End Property

	''' <summary>
	''' A Date defaults to Date.MinValue, so an object that has never had an import time assigned
	''' reports that value rather than Nothing.
	''' </summary>
	Private _LastImportDate As Date
	Public Property LastImportDate() As Date
		Get
			Return _LastImportDate
		End Get
		Set(ByVal value As Date)
			SetPropertyValue("LastImportDate", _LastImportDate, value)
		End Set
	End Property

	Private _AktualizovatDodod As Boolean
	Public Property AktualizovatDodod() As Boolean
		Get
			Return _AktualizovatDodod
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("AktualizovatDodod", _AktualizovatDodod, value)
		End Set
	End Property

	Private _dataLocalMode As Boolean
	Public Property DataLocalMode() As Boolean
		Get
			Return _dataLocalMode
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("DataLocalMode", _dataLocalMode, value)
		End Set
	End Property

	Private _noveUlohykAktivitam As Boolean
	Public Property NoveUlohykAktivitam() As Boolean
		Get
			Return _noveUlohykAktivitam
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("NoveUlohykAktivitam", _noveUlohykAktivitam, value)
		End Set
	End Property


	Private _verziaDat As Integer
	''' <summary>
	''' A plain stored number; this class neither increments it nor compares it.
	''' </summary>
	Public Property VerziaDat() As Integer
		Get
			Return _verziaDat
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("VerziaDat", _verziaDat, value)
		End Set
	End Property

	Private _vlastnaOrgaznizacia As Organizacia
	''' <summary>
	''' A reference to another persistent object. XPO stores its key in this row and loads the
	''' Organizacia through the same session.
	''' </summary>
	Public Property VlastnaOrgaznizacia() As Organizacia
		Get
			Return _vlastnaOrgaznizacia
		End Get
		Set(ByVal value As Organizacia)
			SetPropertyValue("VlastnaOrgaznizacia", _vlastnaOrgaznizacia, value)
		End Set
	End Property

	Private _licencia As enumLicencia
	''' <summary>
	''' XPO persists an enum through its underlying integer value, so renumbering or reordering
	''' enumLicencia members changes how stored rows are read back.
	''' </summary>
	Public Property Licencia() As enumLicencia
		Get
			Return _licencia
		End Get
		Set(ByVal value As enumLicencia)
			SetPropertyValue("Licencia", _licencia, value)
		End Set
	End Property

	Private _pocetUzivatelov As Integer
	Public Property PocetUzivatelov() As Integer
		Get
			Return _pocetUzivatelov
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("PocetUzivatelov", _pocetUzivatelov, value)
		End Set
	End Property

	Private _activationCode As String
	''' <summary>
	''' Size(120) sets the column length for this string. The other strings here carry no Size
	''' attribute and so use XPO's default length.
	''' </summary>
	<Size(120)>
	Public Property ActivationCode() As String
		Get
			Return _activationCode
		End Get
		Set(ByVal value As String)
			SetPropertyValue("ActivationCode", _activationCode, value)
		End Set
	End Property

	Private _noAggregatesReload As Boolean
	Public Property NoAggregatesReload() As Boolean
		Get
			Return _noAggregatesReload
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("NoAggregatesReload", _noAggregatesReload, value)
		End Set
	End Property


	''' <summary>
	''' Unlike in Rola, no property feeds LogString here; the getter returns a constant.
	''' </summary>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return ""
		End Get
	End Property


	''' <summary>
	''' Created on first access and then reused by every later caller.
	''' </summary>
	Private Shared _Fields As FieldsClass
	Public Shared ReadOnly Property Fields() As FieldsClass
		Get
			If _Fields Is Nothing Then
				_Fields = New FieldsClass()
			End If
			Return _Fields
		End Get
	End Property
	Public Class FieldsClass
		Inherits XPObjectObneDor.FieldsClass


		Public Sub New()
		End Sub

		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub

		Public ReadOnly Property Oid() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Oid"))
			End Get
		End Property

		Public ReadOnly Property UseXapi() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("UseXapi"))
			End Get
		End Property
		Public ReadOnly Property XapiServer() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("XapiServer"))
			End Get
		End Property
		Public ReadOnly Property XapiUser() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("XapiUser"))
			End Get
		End Property
		Public ReadOnly Property XapiPassword() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("XapiPassword"))
			End Get
		End Property
		Public ReadOnly Property XapiFolder() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("XapiFolder"))
			End Get
		End Property
		Public ReadOnly Property XapiPredvolba() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("XapiPredvolba"))
			End Get
		End Property

		Public ReadOnly Property PropertyName() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("PropertyName"))
			End Get
		End Property
		Public ReadOnly Property EcoSunDataCesta() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("EcoSunDataCesta"))
			End Get
		End Property
		Public ReadOnly Property LastImportDate() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LastImportDate"))
			End Get
		End Property
		Public ReadOnly Property AktualizovatDodod() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("AktualizovatDodod"))
			End Get
		End Property
		Public ReadOnly Property DataLocalMode() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DataLocalMode"))
			End Get
		End Property
		Public ReadOnly Property NoveUlohykAktivitam() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("NoveUlohykAktivitam"))
			End Get
		End Property

		Public ReadOnly Property VerziaDat() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("VerziaDat"))
			End Get
		End Property
		''' <summary>
		''' Returns Organizacia's own FieldsClass, built with this nested name. Chained access such
		''' as Fields.VlastnaOrgaznizacia followed by an Organizacia property therefore gives an
		''' operand whose path runs through this reference rather than naming a column of this
		''' class.
		''' </summary>
		Public ReadOnly Property VlastnaOrgaznizacia() As Organizacia.FieldsClass
			Get
				Return New Organizacia.FieldsClass(GetNestedName("VlastnaOrgaznizacia"))
			End Get
		End Property
		''' <summary>
		''' The operand compares against the stored integer form of the enum, so criteria values
		''' should be enumLicencia members or their numbers.
		''' </summary>
		Public ReadOnly Property Licencia() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Licencia"))
			End Get
		End Property
		Public ReadOnly Property PocetUzivatelov() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("PocetUzivatelov"))
			End Get
		End Property
		Public ReadOnly Property ActivationCode() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ActivationCode"))
			End Get
		End Property

		Public ReadOnly Property LogString() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LogString"))
			End Get
		End Property
	End Class
End Class
End Namespace

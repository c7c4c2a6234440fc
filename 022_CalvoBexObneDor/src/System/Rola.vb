' Defines a persistent XPO record for a role: a name, a code and a set of Boolean permission
' flags, each stored through SetPropertyValue so XPO tracks the change. The ShowInGrid and
' DisplayName attributes decide which flags appear as grid columns and under which caption.
' OnSaving checks the current user held in GlobalData before the base save logic runs, and
' afterwards reloads that user. The nested FieldsClass, reached through the shared Fields
' property, supplies OperandProperty objects for building filter criteria against these
' properties.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports CalvoBex.ObneDor.CRM


Namespace System
''' <summary>
''' Each instance maps to one stored row. On a new object every flag starts False and Kod starts at
''' 0, because those are the VB default field values.
''' </summary>
Public Class Rola
	Inherits XPObjectObneDor

	Public Sub New()
	End Sub

	''' <summary>
	''' Binds the new object to the given XPO session, which then handles its loading, change
	''' tracking and saving.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub


	Private _Oid As Guid
	''' <summary>
	''' XPO generates a new Guid for this key when a new object is saved, so callers need not assign
	''' one. OnSaving also compares this value with the current user's Oid.
	''' </summary>
	<Key(AutoGenerate:=True)>
	Public Property Oid() As Guid
		Get
			Return _Oid
		End Get
		Set(ByVal value As Guid)
			' SetPropertyValue assigns the backing field by reference and raises the change
			' notification XPO uses to mark the object modified. Every setter in this class
			' follows the same pattern, and writing a backing field directly would skip that
			' tracking.
			SetPropertyValue("Oid", _Oid, value)
		End Set
	End Property


	Private _Kod As Integer
	''' <summary>
	''' Hidden from grids but still persisted, and still reachable in criteria through Fields.Kod.
	''' </summary>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Kód")>
	Public Property Kod() As Integer
		Get
			Return _Kod
		End Get
		Set(ByVal value As Integer)
			SetPropertyValue("Kod", _Kod, value)
		End Set
	End Property


	Private _Nazov As String
	''' <summary>
	''' Nazov is also what LogString returns, so it is the only text this class exposes for
	''' identifying a role.
	''' </summary>
	<DisplayName("Názov")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property Nazov() As String
		Get
			Return _Nazov
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Nazov", _Nazov, value)
		End Set
	End Property


	Private _admin As Boolean
	''' <summary>
	''' Besides being stored, Admin is read in OnSaving on the current user's role to decide whether
	''' a save may go ahead.
	''' </summary>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	<DisplayName("Admin")>
	Public Property Admin() As Boolean
		Get
			Return _admin
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Admin", _admin, value)
		End Set
	End Property


	''' <summary>
	''' This and the other permission flags are only stored and displayed by this class; apart from
	''' Admin, nothing here reads them.
	''' </summary>
	Private _vidietLenVlastne As Boolean
	<DisplayName("Vidieť len vlastné")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property VidietLenVlastne As Boolean
		Get
			Return _vidietLenVlastne
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("VidietLenVlastne", _vidietLenVlastne, value)
		End Set
	End Property

	Private _ZrusitVsetky As Boolean
	<ShowInGrid(GlobalData.InGrid.Visible)>
	<DisplayName("Zrušiť všetky")>
	Public Property ZrusitVsetky As Boolean
		Get
			Return _ZrusitVsetky
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ZrusitVsetky", _ZrusitVsetky, value)
		End Set
	End Property

	Private _ZrusitVlastne As Boolean
	<DisplayName("Zrušiť vlastné")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property ZrusitVlastne As Boolean
		Get
			Return _ZrusitVlastne
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ZrusitVlastne", _ZrusitVlastne, value)
		End Set
	End Property


	Private _ModifikovatVsetky As Boolean
	<ShowInGrid(GlobalData.InGrid.Visible)>
	<DisplayName("Modifikovať všetky")>
	Public Property ModifikovatVsetky As Boolean
		Get
			Return _ModifikovatVsetky
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ModifikovatVsetky", _ModifikovatVsetky, value)
		End Set
	End Property

	Private _ModifikovatVlastne As Boolean
	<DisplayName("Modifikovať vlastné")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property ModifikovatVlastne As Boolean
		Get
			Return _ModifikovatVlastne
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ModifikovatVlastne", _ModifikovatVlastne, value)
		End Set
	End Property


	Private _VytvaratNove As Boolean
	<ShowInGrid(GlobalData.InGrid.Visible)>
	<DisplayName("Vytvárať nové")>
	Public Property VytvaratNove() As Boolean
		Get
			Return _VytvaratNove
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("VytvaratNove", _VytvaratNove, value)
		End Set
	End Property


	Private _NastavitOpravnenia As Boolean
	<DisplayName("Nastaviť oprávnenia")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property NastavitOpravnenia() As Boolean
		Get
			Return _NastavitOpravnenia
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("NastavitOpravnenia", _NastavitOpravnenia, value)
		End Set
	End Property


	Private _IgnorovatOpravnenia As Boolean
	<DisplayName("Ignorovať oprávnenia")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property IgnorovatOpravnenia() As Boolean
		Get
			Return _IgnorovatOpravnenia
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("IgnorovatOpravnenia", _IgnorovatOpravnenia, value)
		End Set
	End Property

	Private _VidietMarzu As Boolean
	<DisplayName("Vidieť maržu")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property VidietMarzu() As Boolean
		Get
			Return _VidietMarzu
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("VidietMarzu", _VidietMarzu, value)
		End Set
	End Property


	Private _tlacit As Boolean
	<ShowInGrid(GlobalData.InGrid.Visible)>
	<DisplayName("Tlačiť")>
	Public Property Tlacit() As Boolean
		Get
			Return _tlacit
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Tlacit", _tlacit, value)
		End Set
	End Property

	Private _modifikovatOasisPolia As Boolean
	<DisplayName("Modifikovať OASIS polia")>
	<ShowInGrid(GlobalData.InGrid.Visible)>
	Public Property ModifikovatOasisPolia() As Boolean
		Get
			Return _modifikovatOasisPolia
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("ModifikovatOasisPolia", _modifikovatOasisPolia, value)
		End Set
	End Property


	Private _organizacie As Boolean
	''' <summary>
	''' From here through Dokumenty the flags are marked Hidden, so they are persisted like the
	''' visible ones above but get no grid column.
	''' </summary>
	<DisplayName("Organizácie")>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	Public Property Organizacie() As Boolean
		Get
			Return _organizacie
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Organizacie", _organizacie, value)
		End Set
	End Property

	Private _osoby As Boolean
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Osoby")>
	Public Property Osoby() As Boolean
		Get
			Return _osoby
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Osoby", _osoby, value)
		End Set
	End Property

	Private _prevadzky As Boolean
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Prevádzky")>
	Public Property Prevadzky() As Boolean
		Get
			Return _prevadzky
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Prevadzky", _prevadzky, value)
		End Set
	End Property

	Private _projekty As Boolean
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Projekty")>
	Public Property Projekty() As Boolean
		Get
			Return _projekty
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Projekty", _projekty, value)
		End Set
	End Property

	Private _ulohy As Boolean
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Úlohy")>
	Public Property Ulohy() As Boolean
		Get
			Return _ulohy
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Ulohy", _ulohy, value)
		End Set
	End Property


	Private _aktivity As Boolean
	<DisplayName("Aktivity")>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	Public Property Aktivity() As Boolean
		Get
			Return _aktivity
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Aktivity", _aktivity, value)
		End Set
	End Property


	Private _zariadenia As Boolean
	''' <summary>
	''' Unlike its neighbours, this property has neither DisplayName nor ShowInGrid, so its caption
	''' and grid visibility are whatever the absence of those attributes yields.
	''' </summary>
	Public Property Zariadenia() As Boolean
		Get
			Return _zariadenia
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Zariadenia", _zariadenia, value)
		End Set
	End Property

	Private _kalendar As Boolean
	<DisplayName("Kalendár")>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	Public Property Kalendar() As Boolean
		Get
			Return _kalendar
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Kalendar", _kalendar, value)
		End Set
	End Property

	Private _posta As Boolean
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	<DisplayName("Pošta")>
	Public Property Posta() As Boolean
		Get
			Return _posta
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Posta", _posta, value)
		End Set
	End Property


	Private _mailingy As Boolean
	<DisplayName("Mailingy")>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	Public Property Mailingy() As Boolean
		Get
			Return _mailingy
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Mailingy", _mailingy, value)
		End Set
	End Property


	Private _dokumenty As Boolean
	<DisplayName("Dokumenty")>
	<ShowInGrid(GlobalData.InGrid.Hidden)>
	Public Property Dokumenty() As Boolean
		Get
			Return _dokumenty
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue("Dokumenty", _dokumenty, value)
		End Set
	End Property


	''' <summary>
	''' Runs before XPO writes the object, and throwing here stops the save, so nothing is
	''' persisted. When no current user is set, the check is skipped entirely.
	''' </summary>
	Protected Overrides Sub OnSaving()
		If GlobalData.User.AktualnyUzivatel IsNot Nothing Then
			' The save is rejected only when both parts hold. For example, with a current user
			' whose Oid is A, a role with Oid B, and Admin False on the user's role,
			' ChangeForbidden is thrown. The same case with Admin True passes.
			If GlobalData.User.AktualnyUzivatel.Oid <> Oid AndAlso Not GlobalData.User.AktualnyUzivatel.Rola.Admin Then
				Throw New ChangeForbidden(This, "Údaje Rolí môže meniť len správca!")
			End If
		End If
		' The base logic runs only after the check passes, so a rejected save never reaches it.
		MyBase.OnSaving()


		' Runs after every successful role save, not only for the role the current user holds, and
		' reloads that user object through DeepReload(False).
		If GlobalData.User.AktualnyUzivatel IsNot Nothing Then GlobalData.User.AktualnyUzivatel.DeepReload(False)

	End Sub


	Protected Overrides Sub OnDeleting()
		MyBase.OnDeleting()
	End Sub


	''' <summary>
	''' Returns Nazov unchanged, so a role without a name gives Nothing here.
	''' </summary>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return Nazov
		End Get
	End Property

	''' <summary>
	''' Created on first access and reused by every later caller of Fields.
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
	''' <summary>
	''' Each property builds a fresh OperandProperty from GetNestedName, for use wherever XPO
	''' criteria take a property operand. This gives a typed alternative to writing property names
	''' as strings.
	''' </summary>
	Public Class FieldsClass
		Inherits XPObjectObneDor.FieldsClass


		Public Sub New()
		End Sub

		''' <summary>
		''' Passes a property name to the base class. VseobecneNastaveniaGlobal uses this route for
		''' Organizacia so that its operands resolve through a reference.
		''' </summary>
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub

		Public ReadOnly Property Oid() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Oid"))
			End Get
		End Property
		Public ReadOnly Property Kod() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Kod"))
			End Get
		End Property
		Public ReadOnly Property Nazov() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Nazov"))
			End Get
		End Property
		Public ReadOnly Property Admin() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Admin"))
			End Get
		End Property
		Public ReadOnly Property VidietLenVlastne() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("VidietLenVlastne"))
			End Get
		End Property

		Public ReadOnly Property ZrusitVsetky() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ZrusitVsetky"))
			End Get
		End Property

		Public ReadOnly Property ZrusitVlastne() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ZrusitVlastne"))
			End Get
		End Property

		Public ReadOnly Property ModifikovatVsetky() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ModifikovatVsetky"))
			End Get
		End Property

		Public ReadOnly Property ModifikovatVlastne() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ModifikovatVlastne"))
			End Get
		End Property

		Public ReadOnly Property VytvaratNove() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("VytvaratNove"))
			End Get
		End Property
		Public ReadOnly Property NastavitOpravnenia() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("NastavitOpravnenia"))
			End Get
		End Property
		Public ReadOnly Property IgnorovatOpravnenia() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("IgnorovatOpravnenia"))
			End Get
		End Property
		Public ReadOnly Property VidietMarzu() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("VidietMarzu"))
			End Get
		End Property
		Public ReadOnly Property Tlacit() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Tlacit"))
			End Get
		End Property
		Public ReadOnly Property ModifikovatOasisPolia() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("ModifikovatOasisPolia"))
			End Get
		End Property
		Public ReadOnly Property Organizacie() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Organizacie"))
			End Get
		End Property
		Public ReadOnly Property Osoby() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Osoby"))
			End Get
		End Property
		Public ReadOnly Property Prevadzky() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Prevadzky"))
			End Get
		End Property

		Public ReadOnly Property Projekty() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Projekty"))
			End Get
		End Property
		Public ReadOnly Property Ulohy() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Ulohy"))
			End Get
		End Property
		Public ReadOnly Property Aktivity() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Aktivity"))
			End Get
		End Property
		Public ReadOnly Property Zariadenia() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Zariadenia"))
			End Get
		End Property
		Public ReadOnly Property Kalendar() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Kalendar"))
			End Get
		End Property
		Public ReadOnly Property Posta() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Posta"))
			End Get
		End Property
		Public ReadOnly Property Mailingy() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Mailingy"))
			End Get
		End Property
		Public ReadOnly Property Dokumenty() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Dokumenty"))
			End Get
		End Property

		''' <summary>
		''' Unlike the entries above, LogString has no backing field or setter in this class; it is
		''' a read-only override.
		''' </summary>
		Public ReadOnly Property LogString() As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LogString"))
			End Get
		End Property
	End Class
End Class
End Namespace

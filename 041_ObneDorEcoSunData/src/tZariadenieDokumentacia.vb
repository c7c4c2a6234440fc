' Describes one documentation entry attached to a device, with a title, a number, a date, a
' description and a flag for listing it on the revision report. The Zariadenie reference is one
' end of the Zariadenie-ZoznamDokumentacie association, so each entry appears in its device's
' documentation list. The constructor accepts any Session but passes it on as UnitOfWorkEcoSun.
' The shared Fields instance supplies named criteria operands, including a path into the owning
' device's fields.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.eAP_TEL)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ciselník)>
<NazovTabulky("Dokumentácia k zariadeniu", "Dokumentácia k zariadeniu")>
Public Class tZariadenieDokumentacia
	Inherits XpoEcoSun

	<NonPersistent()>
	Public Shared EditForm As Type
	<NonPersistent()>
	Public Shared GridForm As Type

	''' <summary>
	''' CType throws InvalidCastException when the session is not a UnitOfWorkEcoSun, so callers
	''' must pass that type.
	''' </summary>
	Public Sub New(session As Session)
		MyBase.New(CType(session, UnitOfWorkEcoSun))
		' Assigns the auto-property backing field of Cislo, so a new entry starts with an empty
		' number instead of Nothing.
		_cislo = String.Empty
	End Sub

#Region "Properties"

	<Persistent()>
	<SizeAttribute(500)>
	<ShowInGrid()>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Nazov", "Názov")>
	Public Overloads Property Nazov As String

	<SizeAttribute(100)>
	<ShowInGrid()>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Cislo", "Číslo")>
	Public Overloads Property Cislo As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum As Date

	''' <summary>
	''' Unlimited size lets the description hold text longer than the default column length.
	''' </summary>
	<Persistent()>
	<SizeAttribute(SizeAttribute.Unlimited)>
	<ShowInGrid()>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Popis", "Popis")>
	Public Property Popis As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Pro_tZariadenieDokumentacia_UvadzatNaRS_UvadzatNaRevSprave_Caption", "Uvádzať na Rev. správe")>
	Public Property UvadzatNaRS As Boolean

#End Region

#Region "LogString"
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property
#End Region

#Region "Associations"
	''' <summary>
	''' The association name must match the one on tZariadenie's collection. Setting this reference
	''' adds the entry to that device's list, and clearing it removes the entry.
	''' </summary>
	<Association("Zariadenie-ZoznamDokumentacie")>
	<DXDisplayName(GetType(tZariadenieDokumentacia), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
	Public Property Zariadenie As tZariadenie
#End Region

#Region "Fields Class"
	Private Shared _Fields As FieldsClass
	''' <summary>
	''' Lazily creates one shared root instance and returns it on every later access.
	''' </summary>
	Public Overloads Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then
				_Fields = New FieldsClass()
			End If
			Return _Fields
		End Get
	End Property
	Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass

		Public Sub New()
		End Sub
		Public Sub New(propertyName As String)
			MyBase.New(propertyName)
		End Sub

		''' <summary>
		''' These constants give the field names as strings for code that needs names rather than
		''' operands, and the operands below are built from the same strings.
		''' </summary>
		Public Const CisloFieldName As String = "Cislo"
		Public Const NazovFieldName As String = "Nazov"
		Public Const DatumFieldName As String = "Datum"

		Public ReadOnly Property Cislo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(CisloFieldName))
			End Get
		End Property
		Public ReadOnly Property Nazov As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(NazovFieldName))
			End Get
		End Property
		Public ReadOnly Property Datum As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DatumFieldName))
			End Get
		End Property
		Public ReadOnly Property Popis As tZariadenieDokumentacia.FieldsClass
			Get
				Return New tZariadenieDokumentacia.FieldsClass(Me.GetNestedName("Popis"))
			End Get
		End Property
		Public ReadOnly Property UvadzatNaRS As OperandProperty
			Get
				Return New OperandProperty(Me.GetNestedName("UvadzatNaRS"))
			End Get
		End Property
		''' <summary>
		''' Returns the device's FieldsClass rooted at Zariadenie, so criteria can reach device
		''' fields through this entry.
		''' </summary>
		Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
			Get
				Return New tZariadenie.FieldsClass(Me.GetNestedName("Zariadenie"))
			End Get
		End Property
	End Class
#End Region

End Class

' Persistent settings row that pairs a TypPohybu value with six numbered column slots, each a name
' of up to 15 characters plus an on/off flag. Every setter goes through SetPropertyValue with
' NameOf, so XPO change tracking receives the exact property name, including the lowercase stlpec2
' to stlpec6 spellings. Its log text is always empty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Nastavenie parovacích stĺpcov 
''' </summary>

<Aplikacia(eAplikaciaTyp.Ucto)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<NazovTabulky("ParDokladStlpce", "ParDokladStlpce")>
<ZachovatPriCisteni(eZachovat.Nastavenia)>
Public Class tParDokladStlpce
   Inherits XpoEcoSun

Public Sub New(ByVal session As UnitOfWorkEcoSun)
	MyBase.New(session)
End Sub

''' <summary>
''' The class sets no uniqueness constraint on this value.
''' </summary>
Private _typPohybu As eTpoh
Public Property TypPohybu As eTpoh
	Get
		Return Me._typPohybu
	End Get
	Set(value As eTpoh)
		' NameOf yields "TypPohybu" at compile time, so renaming the property also renames the
		' string passed to SetPropertyValue.
		SetPropertyValue(NameOf(Me.TypPohybu), Me._typPohybu, value)
	End Set
End Property

Private _stlpec1Nazov As String
''' <summary>
''' Size(15) gives the stored name column a length of 15.
''' </summary>
<Size(15)>
Public Property Stlpec1Nazov As String
	Get
		Return Me._stlpec1Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.Stlpec1Nazov), Me._stlpec1Nazov, value)
	End Set
End Property

Private _stlpec1Zapnuty As Boolean
''' <summary>
''' A Boolean defaults to False, so a new row starts with the slot switched off.
''' </summary>
Public Property Stlpec1Zapnuty As Boolean
	Get
		Return Me._stlpec1Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.Stlpec1Zapnuty), Me._stlpec1Zapnuty, value)
	End Set
End Property

Private _stlpec2Nazov As String
''' <summary>
''' From here on the property names start in lowercase; NameOf keeps each notification string
''' identical to that spelling, and any caller that binds by name must match it.
''' </summary>
<Size(15)>
Public Property stlpec2Nazov As String
	Get
		Return Me._stlpec2Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.stlpec2Nazov), Me._stlpec2Nazov, value)
	End Set
End Property

Private _stlpec2Zapnuty As Boolean
Public Property stlpec2Zapnuty As Boolean
	Get
		Return Me._stlpec2Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.stlpec2Zapnuty), Me._stlpec2Zapnuty, value)
	End Set
End Property

Private _stlpec3Nazov As String
<Size(15)>
Public Property stlpec3Nazov As String
	Get
		Return Me._stlpec3Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.stlpec3Nazov), Me._stlpec3Nazov, value)
	End Set
End Property

Private _stlpec3Zapnuty As Boolean
Public Property stlpec3Zapnuty As Boolean
	Get
		Return Me._stlpec3Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.stlpec3Zapnuty), Me._stlpec3Zapnuty, value)
	End Set
End Property

Private _stlpec4Nazov As String
<Size(15)>
Public Property stlpec4Nazov As String
	Get
		Return Me._stlpec4Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.stlpec4Nazov), Me._stlpec4Nazov, value)
	End Set
End Property

Private _stlpec4Zapnuty As Boolean
Public Property stlpec4Zapnuty As Boolean
	Get
		Return Me._stlpec4Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.stlpec4Zapnuty), Me._stlpec4Zapnuty, value)
	End Set
End Property

Private _stlpec5Nazov As String
<Size(15)>
Public Property stlpec5Nazov As String
	Get
		Return Me._stlpec5Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.stlpec5Nazov), Me._stlpec5Nazov, value)
	End Set
End Property

Private _stlpec5Zapnuty As Boolean
''' <summary>
''' Slots 5 and 6 repeat the same name-plus-flag pattern; a seventh slot would need a new field
''' pair, a property pair and matching SetPropertyValue calls.
''' </summary>
Public Property stlpec5Zapnuty As Boolean
	Get
		Return Me._stlpec5Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.stlpec5Zapnuty), Me._stlpec5Zapnuty, value)
	End Set
End Property

Private _stlpec6Nazov As String
<Size(15)>
Public Property stlpec6Nazov As String
	Get
		Return Me._stlpec6Nazov
	End Get
	Set(value As String)
		SetPropertyValue(NameOf(Me.stlpec6Nazov), Me._stlpec6Nazov, value)
	End Set
End Property

Private _stlpec6Zapnuty As Boolean
Public Property stlpec6Zapnuty As Boolean
	Get
		Return Me._stlpec6Zapnuty
	End Get
	Set(value As Boolean)
		SetPropertyValue(NameOf(Me.stlpec6Zapnuty), Me._stlpec6Zapnuty, value)
	End Set
End Property

''' <summary>
''' Returns an empty string, so any log text read from this row is empty.
''' </summary>
Public Overrides ReadOnly Property LogString As String
	Get
		Return String.Empty
	End Get
End Property

End Class

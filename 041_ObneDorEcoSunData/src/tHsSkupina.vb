' Persistent lookup row holding one name of up to 100 characters, which it also returns as its log
' text; the class attributes name Nazov as the import key property.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ES)>
<Aplikacia(eAplikaciaTyp.Ucto)>
<Aplikacia(eAplikaciaTyp.Rocno)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<NazovTabulky("Skupina HS", "Skupiny HS")>
<ZachovatPriCisteni(eZachovat.Nikdy)>
<KeyPropertyForImport("Nazov")>
Public Class tHsSkupina
	Inherits XpoEcoSun

	''' <summary>
	''' Shared, so each field holds one form type for the whole class, not one per row.
	''' </summary>
	<NonPersistent> Public Shared EditForm As Type
	<NonPersistent> Public Shared GridForm As Type

	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Private _nazov As String
	<DXDisplayName(GetType(tHs), "EcoSunDataRes", "Nazov", "Názov")>
	<Size(100)>
	Public Property Nazov() As String
		Get
			Return Me._nazov
		End Get
		Set(ByVal value As String)
			' Going through SetPropertyValue rather than writing _nazov directly lets XPO record
			' the change.
			SetPropertyValue(Of String)("Nazov", Me._nazov, value)
		End Set
	End Property

	<DXDisplayName(GetType(tHs), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return Me.Nazov
		End Get
	End Property

End Class

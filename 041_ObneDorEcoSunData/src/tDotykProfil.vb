' Persistent record for a named touch-display profile that owns a collection of groups. Each
' property writes through SetPropertyValue, so XPO sees every change. The shared EditForm and
' GridForm slots hold form types on the class itself rather than in any row, and the name doubles
' as the log text.
Imports System.ComponentModel

Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Profil pre dotykový display", "Profily pre dotykový display"), Aplikacia(eAplikaciaTyp.EcoSunTerminal), ZachovatPriCisteni(eZachovat.Nezachovavat)>
Public Class tDotykProfil : Inherits XpoEcoSun

	<NonPersistent>
	Public Shared EditForm As Type
	<NonPersistent>
	Public Shared GridForm As Type

	Private _Nazov As String

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)

	End Sub

	<DXDisplayName(GetType(tDotykProfil), "EcoSunDataRes", "Nazov", "Názov")>
	Public Property Nazov As String
		Get
			Return _Nazov
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Nazov", _Nazov, value)
		End Set
	End Property

	''' <summary>
	''' XPO pairs this collection with the tDotykSkupina side by the association name, so both ends
	''' must use the same string. GetCollection hands back the groups related to this profile within
	''' its session.
	''' </summary>
	<Association("DotykProfil-Skupiny", GetType(tDotykSkupina)), DXDisplayName(GetType(tDotykProfil), "EcoSunDataRes", "Skupiny", "Skupiny")>
	Public ReadOnly Property Skupiny As XPCollectionSun
		Get
			Return CType(GetCollection("Skupiny"), XPCollectionSun)
		End Get
	End Property

	Public Overrides ReadOnly Property LogString As String
		Get
			Return Nazov
		End Get
	End Property

End Class

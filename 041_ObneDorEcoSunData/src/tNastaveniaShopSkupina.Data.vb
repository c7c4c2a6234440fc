' Persistent yearly-based record that ties a user group to a warehouse list kept as text, stored
' through SetPropertyValue for XPO change tracking.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ZachovatPriCisteni(eZachovat.Nezachovavat), NazovTabulky("NastaveniaShopSkupina", "NastaveniaShopSkupina"), Aplikacia(eAplikaciaTyp.EcoSunTerminal), TypTabulky(TypTabulkyAttribute.Ciselnik.Data)>
Public Class tNastaveniaShopSkupina : Inherits XpoEcoSunRocna

	Private _Skupina As tUzivatelSkupina
	Private _ZoznamSkladov As String


	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	Public Property Skupina As tUzivatelSkupina
		Get
			Return _Skupina
		End Get
		Set(ByVal value As tUzivatelSkupina)
			SetPropertyValue("Skupina", _Skupina, value)
		End Set
	End Property

	''' <summary>
	''' Unlimited size maps the list to an unbounded text column, so a long list is not cut off at
	''' XPO's default string length.
	''' </summary>
	<Size(SizeAttribute.Unlimited)>
	Public Property ZoznamSkladov As String
		Get
			Return _ZoznamSkladov
		End Get
		Set(ByVal value As String)
			SetPropertyValue("ZoznamSkladov", _ZoznamSkladov, value)
		End Set
	End Property


	Public Overrides ReadOnly Property LogString As String
		Get
			' Log entries for these records carry no identifying text.
			Return String.Empty
		End Get
	End Property
End Class

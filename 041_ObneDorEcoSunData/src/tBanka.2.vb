Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Sablona pre banku
''' </summary>
<Aplikacia(eAplikaciaTyp.ES)>
<Aplikacia(eAplikaciaTyp.Ucto)>
<Aplikacia(eAplikaciaTyp.Rocno)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<NazovTabulky("{ EcoSunDataRes:Banka_tBanka_NazovTabulky }", "{ EcoSunDataRes:tBanka_NazovTabulky }")>
<ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tBanka
    Inherits XpoEcoSun

		''' <summary>
		''' Konstruktor pre tBanka
		''' </summary>
		''' <param name="session"></param>
		''' <remarks></remarks>
		Public Sub New(ByVal session As UnitOfWorkEcoSun)
			MyBase.New(session)
		End Sub

		''' <summary>
		''' Privatna premmena pre ulozenie nazvu banky
		''' </summary>
		''' <remarks></remarks>
		Private _nazov As String
	''' <summary>
	''' Sprava / Rozsirenie evidencie | Banky : Nazov banky
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	<DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Nazov", "Názov")>
	<Size(30)>
	<RtfObsah(False, True, True)>
	Public Property Nazov() As String
		Get
			Return Me._nazov
		End Get
		Set(ByVal value As String)
			' SetPropertyValue stores the value and raises the XPO change notification only when
			' it differs from the current one, so the change is tracked for saving. The column
			' holds at most 30 characters.
			SetPropertyValue(Of String)("Nazov", Me._nazov, value)
		End Set
	End Property

	<DXDisplayName(GetType(tBanka), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			' The bank name is the log label, so a bank without a name yields Nothing here.
			Return Me.Nazov
		End Get
	End Property

End Class

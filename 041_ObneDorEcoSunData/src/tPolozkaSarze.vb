' Defines a non-persistent XPO object describing one batch/expiry entry on an item: batch code,
' expiry date, production date, stock, quantity, UDI and four free text fields. Because of
' NonPersistent, instances are not mapped to a database table. Every property is shown in grids,
' and each setter routes through SetPropertyValue, so XPO change notification fires on assignment.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent, Aplikacia(eAplikaciaTyp.AdIna), NazovTabulky("Šarža/exspirácia na položke", "Šarže/exspirácie na položkách")>
Public Class tPolozkaSarze
	Inherits XpoEcoSun

	''' <summary>
	''' Needs an EcoSun unit of work, which is passed to the base XPO object.
	''' </summary>
	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub


	Private _sarza As String
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Sarza", "Šarža")>
	Public Property Sarza As String
		Get
			Return _sarza
		End Get
		Set
			SetPropertyValue("Sarza", _sarza, Value)
		End Set
	End Property

	''' <summary>
	''' An unassigned Date reads as Date.MinValue; Decimal fields likewise default to 0.
	''' </summary>
	Private _exspiracia As Date
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Exspiracia", "Exspirácia")>
	Public Property Exspiracia As Date
		Get
			Return _exspiracia
		End Get
		Set
			SetPropertyValue("Exspiracia", _exspiracia, Value)
		End Set
	End Property

	Private _datumVyroby As Date
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "DatumVyroby", "Dátum výroby")>
	Public Property DatumVyroby As Date
		Get
			Return _datumVyroby
		End Get
		Set
			SetPropertyValue("DatumVyroby", _datumVyroby, Value)
		End Set
	End Property

	''' <summary>
	''' Stav and Mnozstvo are independent values; neither setter reads or changes the other.
	''' </summary>
	Private _stav As Decimal
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Stav", "Stav")>
	Public Property Stav As Decimal
		Get
			Return _stav
		End Get
		Set
			SetPropertyValue("Stav", _stav, Value)
		End Set
	End Property

	Private _mnozstvo As Decimal
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
	Public Property Mnozstvo As Decimal
		Get
			Return _mnozstvo
		End Get
		Set
			SetPropertyValue("Mnozstvo", _mnozstvo, Value)
		End Set
	End Property

	Private _udi As String
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "UDI", "UDI")>
	Public Property UDI As String
		Get
			Return _udi
		End Get
		Set
			SetPropertyValue("UDI", _udi, Value)
		End Set
	End Property


	Private _text1 As String
	''' <summary>
	''' The caption is resolved through tKartaStavSarza, so Text1 to Text4 take that type's resource
	''' entries.
	''' </summary>
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text1", "Text1")>
	Public Property Text1 As String
		Get
			Return _text1
		End Get
		Set
			SetPropertyValue("Text1", _text1, Value)
		End Set
	End Property

	Private _text2 As String
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text2", "Text2")>
	Public Property Text2 As String
		Get
			Return _text2
		End Get
		Set
			SetPropertyValue("Text2", _text2, Value)
		End Set
	End Property

	Private _text3 As String
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text3", "Text3")>
	Public Property Text3 As String
		Get
			Return _text3
		End Get
		Set
			SetPropertyValue("Text3", _text3, Value)
		End Set
	End Property

	Private _text4 As String
	<ShowInGrid(InGrid.Zobr)>
	<DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text4", "Text4")>
	Public Property Text4 As String
		Get
			Return _text4
		End Get
		Set
			SetPropertyValue("Text4", _text4, Value)
		End Set
	End Property

	''' <summary>
	''' An empty log string means this object adds no text to change logs.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property

End Class

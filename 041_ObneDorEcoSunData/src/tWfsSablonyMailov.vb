' Stores one WFS mail template: the agenda, template type, approval type, state and table it
' applies to, the path of the template file, and the posts to address. The post list is a
' comma-separated set of tWfsPost keys, and its readable names are regenerated in OnSaving.
' LogString names the record by its agenda.
Imports DevExpress.Data.Helpers
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports System.Threading

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("WFS šablóna mailov", "WFS šablóny mailov")>
Public Class tWfsSablonyMailov
	Inherits XpoEcoSun

	<NonPersistent>
	Public Shared EditForm As Type
	<NonPersistent>
	Public Shared GridForm As Type

	Private _agenda As eWfsAgenda
	Private _typSablony As eWfsTypSablony
	Private _typSchvalovania As tWfsTyp
	Private _stav As eWfsStav
	Private _tabulka As String
	Private _cestaNazovSuboru As String
	Private _adresatiPosty As String
	Private _adresatiPostyText As String

	''' <summary>
	''' The session must be a UnitOfWorkEcoSun, because CType throws for any other session type.
	''' </summary>
	Public Sub New(ByVal session As Session)
		MyBase.New(CType(session, UnitOfWorkEcoSun))
	End Sub

	Public Property Agenda As eWfsAgenda
		Get
			Return _agenda
		End Get
		Set(value As eWfsAgenda)
			SetPropertyValue(Of eWfsAgenda)("Agenda", _agenda, value)
		End Set
	End Property

	Public Property TypSablony As eWfsTypSablony
		Get
			Return _typSablony
		End Get
		Set(value As eWfsTypSablony)
			SetPropertyValue(Of eWfsTypSablony)("TypSablony", _typSablony, value)
		End Set
	End Property

	Public Property TypSchvalovania As tWfsTyp
		Get
			Return _typSchvalovania
		End Get
		Set(value As tWfsTyp)
			SetPropertyValue(Of tWfsTyp)("TypSchvalovania", _typSchvalovania, value)
		End Set
	End Property

	Public Property Stav As eWfsStav
		Get
			Return _stav
		End Get
		Set(value As eWfsStav)
			SetPropertyValue(Of eWfsStav)("Stav", _stav, value)
		End Set
	End Property

	Public Property Tabulka As String
		Get
			Return _tabulka
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Tabulka", _tabulka, value)
		End Set
	End Property

	''' <summary>
	''' Persisted and shown in grids, with a localized caption from the EcoSunDataRes resources.
	''' </summary>
	<Persistent>
	<ShowInGrid(InGrid.Show)>
	<DXDisplayName(GetType(tWfsSablonyMailov), "EcoSunDataRes", "CestaNazovSuboru", "Cesta a názov súboru šablóny")>
	Public Property CestaNazovSuboru As String
		Get
			Return _cestaNazovSuboru
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CestaNazovSuboru", _cestaNazovSuboru, value)
		End Set
	End Property

	''' <summary>
	''' Comma-separated tWfsPost keys; AdresatiPostyText is derived from them on save.
	''' </summary>
	<Size(-1)>
	Public Property AdresatiPosty As String
		Get
			Return _adresatiPosty
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiPosty", _adresatiPosty, value)
		End Set
	End Property

	<Size(-1)>
	Public Property AdresatiPostyText As String
		Get
			Return _adresatiPostyText
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("AdresatiPostyText", _adresatiPostyText, value)
		End Set
	End Property

	Public Overrides ReadOnly Property LogString As String
		Get
			' Under an English UI culture, the agenda is formatted through EnumConverterFwData.
			' Under any other culture, the raw enum member name is inserted into the resource
			' string.
			Return String.Format(My.Resources.Pro_tWfsSablonyMailov_SablonyPre0, If(Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", (New EnumConverterFwData).Format(String.Empty, Me.Agenda, Nothing), Me.Agenda.ToString))
		End Get
	End Property

	''' <summary>
	''' Skips the text refresh when application logic is off. Otherwise it rebuilds
	''' AdresatiPostyText from each post's Nazov, or clears it for a Nothing or empty list.
	''' </summary>
	Protected Overrides Sub OnSaving()
		If Me.AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Exit Sub
		End If

		MyBase.OnSaving()
		If AdresatiPosty Is Nothing Then
			AdresatiPostyText = Nothing
		Else
			If AdresatiPosty.Count = 0 Then
				AdresatiPostyText = Nothing
			Else
				AdresatiPostyText = ObneDor.Fw.Data.DataSpolFun.VytvorTextyzOid(Me, "AdresatiPosty", GetType(tWfsPost), "Nazov")
			End If
		End If
	End Sub
End Class

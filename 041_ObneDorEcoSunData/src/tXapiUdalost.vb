' Stores one telephone-event row: line, number, name, time, text, call type, row type, and links
' to a person, an organisation and a facility. Before each save, unless application logic is
' switched off, the stored Prevadzka and Organizacia are recomputed from the links the user
' supplied. Those links are Kontakt, APrevadzka and Osoba. The VsetkyUlohy collection then reads
' tasks through the stored Organizacia. It reflects the value from the last save, not edits made
' since.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

<Aplikacia(eAplikaciaTyp.eAP_TEL)>
<NazovTabulky("XAPI udalosť", "XAPI udalosti")>
Public Class tXapiUdalost
	Inherits XPObjectObneDor
	<NonPersistent()>
	Public Shared EditForm As Type
	<NonPersistent()>
	Public Shared GridForm As Type

	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

#Region "Properties"

	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Spracovane", "Spracované")>
	Public Property Spracovane As Boolean

	''' <summary>
	''' Carries both the XPO display name and the resource-based DXDisplayName, so the caption can
	''' come from either mechanism.
	''' </summary>
	<DevExpress.Xpo.DisplayName("Linka")>
	<ShowInGrid(InGrid.eIG_Id)>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Line", "Line")>
	Public Property Line As Integer

	<DevExpress.Xpo.DisplayName("Číslo")>
	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Cislo", "Číslo")>
	Public Property Cislo As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Meno", "Meno")>
	Public Property Meno As String

	<DevExpress.Xpo.DisplayName("Čas")>
	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Cas", "Čas")>
	Public Property Cas As String

	<DevExpress.Xpo.DisplayName("Dátum")>
	<ShowInGrid(InGrid.eIG_Id)>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum As Date

	<Size(128)>
	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Text", "Text")>
	Public Property Text As String

	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "TypHovoru", "Typ hovoru")>
	Public Property TypHovoru As eTypHovoru

	<ShowInGrid()>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "TypRiadku", "Typ riadku")>
	Public Property TypRiadku As eUdalost

	<ShowInGrid(InGrid.eIG_Id)>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Id", "ID")>
	Public Property ID As Integer

	<Size(SizeAttribute.Unlimited)>
	<ShowInGrid()>
	<DevExpress.Xpo.DisplayName("Poznámka")>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Poznamka", "Poznámka")>
	Public Property Poznamka As String

	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Organizacia", "Organizácia")>
	Public Property Organizacia As tOrganizacia

	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
	Public Property Prevadzka As tPrevadzka


	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Osoba", "Osoba")>
	Public Property Osoba As tOsoba

	''' <summary>
	''' Kontakt and APrevadzka are the values entered at import. When present, they take precedence
	''' over Osoba when the derived Organizacia and Prevadzka are computed.
	''' </summary>
	<ShowInGrid(InGrid.eIG_Import)>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "Kontakt", "Kontakt")>
	Public Property Kontakt As tOrganizacia

	<ShowInGrid(InGrid.eIG_Import)>
	<DXDisplayName(GetType(tXapiUdalost), "EcoSunDataRes", "APrevadzka", "APrevádzka")>
	Public Property APrevadzka As tPrevadzka

#End Region

#Region "Calculated Collections"
	''' <summary>
	''' Builds a new collection on every read, filtered to tasks whose Organizacia equals this
	''' event's stored Organizacia.
	''' </summary>
	Public ReadOnly Property VsetkyUlohy As XPCollectionSun
		Get
			Return New XPCollectionSun(Session, GetType(tUloha), CriteriaOperator.Parse("Organizacia = ?", Organizacia))
		End Get
	End Property
#End Region
#Region "Calculated Properties"
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property

	Protected Overrides Sub OnSaving()
		' With application logic switched off, the derived fields are left exactly as they are and
		' only the base save runs.
		If AplikacnaLogikaVypnuta Then
			MyBase.OnSaving()
			Exit Sub
		End If
		' The derivation must run before the base save so that the recomputed references are
		' written in the same save.
		SetCalculatedFields()
		MyBase.OnSaving()
	End Sub

	''' <summary>
	''' Overwrites Prevadzka and Organizacia on every save. Values set on them directly are lost,
	''' and they become Nothing when none of the source links is set.
	''' </summary>
	Private Sub SetCalculatedFields()
		Prevadzka = GetPrevadzka()
		Organizacia = GetOrganizacia()
	End Sub

	''' <summary>
	''' Priority order is the imported APrevadzka first, then the person's facility. For example,
	''' with APrevadzka empty and Osoba set, the result is Osoba.Prevadzka.
	''' </summary>
	Function GetPrevadzka() As tPrevadzka
		Dim result As tPrevadzka = Nothing
		If APrevadzka IsNot Nothing Then
			result = APrevadzka
		ElseIf Osoba IsNot Nothing Then
			result = Osoba.Prevadzka
		End If
		Return result
	End Function

	''' <summary>
	''' Priority order is Kontakt, then the organisation of APrevadzka, then the person's
	''' organisation. With only APrevadzka and Osoba set, the facility's organisation wins over the
	''' person's.
	''' </summary>
	Function GetOrganizacia() As tOrganizacia
		Dim result As tOrganizacia = Nothing
		If Kontakt IsNot Nothing Then
			result = Kontakt
		ElseIf APrevadzka IsNot Nothing Then
			result = APrevadzka.Organizacia
		ElseIf Osoba IsNot Nothing Then
			result = Osoba.Organizacia
		End If
		Return result
	End Function
#End Region
End Class

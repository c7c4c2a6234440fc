' Holds one persisted row per employee and employment relation within a month/year period: day
' counts, Rozsah codes, and, for each insurance branch, a VZ amount plus contribution amounts,
' with employer-side ...Pot variants for several branches. Each row hangs under one
' tVykazSocialnaPoistovna through the Vykaz association, so it lives in the same UnitOfWorkEcoSun
' as its parent and is written when that unit of work commits. Every writable property stores
' through XPO's SetPropertyValue, which gives change tracking. The five totals are PersistentAlias
' expressions that XPO can evaluate in memory or turn into query expressions. The nested
' FieldsClass, reached through the shared Fields property, builds typed criteria operands over the
' same member names, including paths into the employee, the employment relation and the parent
' report.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.FilterBuilder
Imports ObneDor.Fw.Win.DXVst
Imports ObneDor.EcoSun.Dbf.Import


''' <summary>
''' The attributes give the table a singular and a plural display name, tie it to
''' eAplikaciaTyp.FirmaMzdy and tag it with the Systemovy kind of TypTabulkyAttribute.Ciselnik.
''' Nothing in this class reads them; they are metadata for framework code that inspects the type.
''' </summary>
<NazovTabulkyAttribute("Výkaz SP príloha", "Výkazy SP prílohy"),
 Aplikacia(eAplikaciaTyp.FirmaMzdy),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Systemovy)>
Public Class tVykazSocialnaPoistovnaPriloha
	Inherits XpoEcoSun
	Implements iObdobie

#Region " EditForm, GridForm "

	''' <summary>
	''' Shared Type slots hold the edit-form and grid-form types once per class, not per row, so
	''' this data class needs no compile-time reference to the form classes; NonPersistent keeps XPO
	''' from treating them as data.
	''' </summary>
	<NonPersistent()> Public Shared EditForm As Type
	<NonPersistent()> Public Shared GridForm As Type

#End Region

	''' <summary>
	''' A row can only be built inside a UnitOfWorkEcoSun; the base constructor binds it to that
	''' session, and related objects such as Zamestnanec or Vykaz must come from the same session.
	''' </summary>
	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' Implements iObdobie so code that handles periods generically can read and set the month of
	''' this row without knowing its type.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "Mesiac", "Mesiac")>
	Public Property iMesiac() As Integer Implements iObdobie.iMesiac
		Get
			Return _mesiac
		End Get
		Set(ByVal Value As Integer)
			' SetPropertyValue writes _mesiac by reference and raises the change notification only
			' when the value differs. The notification uses the string "Mesiac", the same string
			' as FieldsClass.MesiacFieldName, not the property name iMesiac.
			SetPropertyValue(Of Integer)("Mesiac", _mesiac, Value)
		End Set
	End Property
	Dim _mesiac As Integer
	''' <summary>
	''' Pairs with iMesiac as the iObdobie period; its setter and FieldsClass.RokFieldName both use
	''' "Rok".
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "Rok", "Rok")>
	Public Property iRok() As Integer Implements iObdobie.iRok
		Get
			Return _rok
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("Rok", _rok, Value)
		End Set
	End Property
	Dim _rok As Integer
	''' <summary>
	''' A second month/year pair next to iMesiac/iRok; nothing in this class ties the two pairs
	''' together. NameOf makes the change notification carry the property's own name, so a rename
	''' keeps the two in step.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "MesiacSpatne", "Mesiac spätne")>
	Public Property MesiacSpatne As Integer
		Get
			Return _mesiacSpatne
		End Get
		Set
			SetPropertyValue(NameOf(MesiacSpatne), _mesiacSpatne, Value)
		End Set
	End Property
	Private _mesiacSpatne As Integer
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RokSpatne", "Rok spätne")>
	Public Property RokSpatne As Integer
		Get
			Return _rokSpatne
		End Get
		Set
			SetPropertyValue(NameOf(RokSpatne), _rokSpatne, Value)
		End Set
	End Property
	Private _rokSpatne As Integer

	''' <summary>
	''' The reference to tPamKmen is stored in the column PamKmenKmen, which holds the referenced
	''' object's key. Criteria and FieldsClass still address it by the property name Zamestnanec,
	''' never by the column name.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "Zamestnanec", "Zamestnanec"), ShowInGrid(InGrid.Column)>
	<Persistent("PamKmenKmen")>
	Public Property Zamestnanec() As tPamKmen
		Get
			Return _zamestnanec
		End Get
		Set(ByVal Value As tPamKmen)
			SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, Value)
		End Set
	End Property
	Dim _zamestnanec As tPamKmen

	''' <summary>
	''' Has no Persistent attribute, so its column is named after the property. Whoever fills the
	''' row sets it independently of Zamestnanec; nothing here checks that the employment relation
	''' belongs to that employee.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer zamestnanca"), ShowInGrid(InGrid.Column)>
	Public Property PracovnyPomer() As tPamPracovnyPomer
		Get
			Return _pracovnyPomer
		End Get
		Set(ByVal Value As tPamPracovnyPomer)
			SetPropertyValue(Of tPamPracovnyPomer)("PracovnyPomer", _pracovnyPomer, Value)
		End Set
	End Property
	Dim _pracovnyPomer As tPamPracovnyPomer

	''' <summary>
	''' A stored count; nothing in this class derives it from iMesiac/iRok, so it keeps whatever
	''' value it was given, 0 when never set.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "KalenarneDni", "Kalendárne dni"), ShowInGrid(InGrid.Column)>
	Public Property KalenarneDni() As Integer
		Get
			Return _kalenarneDni
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("KalenarneDni", _kalenarneDni, Value)
		End Set
	End Property
	Dim _kalenarneDni As Integer

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "DniStrajku", "Počet dní štrajku"), ShowInGrid(InGrid.Column)>
	Public Property DniStrajku() As Integer
		Get
			Return _dniStrajku
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("DniStrajku", _dniStrajku, Value)
		End Set
	End Property
	Dim _dniStrajku As Integer

	''' <summary>
	''' A free string with no validation or list of allowed values here; a never-set value is
	''' Nothing, not an empty string.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "TypZamestnanca", "Typ zamestnanca"), ShowInGrid(InGrid.Column)>
	Public Property TypZamestnanca() As String
		Get
			Return _typZamestnanca
		End Get
		Set(ByVal Value As String)
			SetPropertyValue(Of String)("TypZamestnanca", _typZamestnanca, Value)
		End Set
	End Property
	Dim _typZamestnanca As String

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VýnimkaVZ", "Vynimka VZ"), ShowInGrid(InGrid.Column)>
	Public Property VynimkaVZ() As String
		Get
			Return _vynimkaVZ
		End Get
		Set(ByVal Value As String)
			SetPropertyValue(Of String)("VynimkaVZ", _vynimkaVZ, Value)
		End Set
	End Property
	Dim _vynimkaVZ As String

	''' <summary>
	''' The integer Rozsah codes are persisted and usable in criteria but AlwaysHidden in the grid;
	''' of this group, only the string RozsahSPstr is shown.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahNP", "RozsahNP"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahNP() As Integer
		Get
			Return _rozsahNP
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahNP", _rozsahNP, Value)
		End Set
	End Property
	Dim _rozsahNP As Integer

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahSP", "RozsahSP"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahSP() As Integer
		Get
			Return _rozsahSP
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahSP", _rozsahSP, Value)
		End Set
	End Property
	Dim _rozsahSP As Integer

	''' <summary>
	''' Stored separately from RozsahSP; no code here keeps the two in step, so code that changes
	''' one has to set the other too.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahSPstr", "RozsahSP"), ShowInGrid(InGrid.AlwaysVisible)>
	Public Property RozsahSPstr() As String
		Get
			Return _rozsahSPstr
		End Get
		Set(ByVal Value As String)
			SetPropertyValue(Of String)("RozsahSPstr", _rozsahSPstr, Value)
		End Set
	End Property
	Dim _rozsahSPstr As String
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahIP", "RozsahIP"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahIP() As Integer
		Get
			Return _rozsahIP
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahIP", _rozsahIP, Value)
		End Set
	End Property
	Dim _rozsahIP As Integer

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahPvN", "RozsahPvN"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahPvN() As Integer
		Get
			Return _rozsahPvN
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahPvN", _rozsahPvN, Value)
		End Set
	End Property
	Dim _rozsahPvN As Integer

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahUP", "RozsahUP"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahUP() As Integer
		Get
			Return _rozsahUP
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahUP", _rozsahUP, Value)
		End Set
	End Property
	Dim _rozsahUP As Integer

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahGP", "RozsahGP"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahGP() As Integer
		Get
			Return _rozsahGP
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahGP", _rozsahGP, Value)
		End Set
	End Property
	Dim _rozsahGP As Integer
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RozsahRfs", "RozsahRfs"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property RozsahRfs() As Integer
		Get
			Return _rozsahRfs
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("RozsahRfs", _rozsahRfs, Value)
		End Set
	End Property
	Dim _rozsahRfs As Integer

	''' <summary>
	''' Each branch follows one pattern: a VZ... property and the matching amount. Only the amounts
	''' enter the alias totals below; no VZ property is summed anywhere in this class.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZNPZamestnanec", "VZ Nemocenské zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property VZNPZamestnanec() As Decimal
		Get
			Return _vZNPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZNPZamestnanec", _vZNPZamestnanec, Value)
		End Set
	End Property
	Dim _vZNPZamestnanec As Decimal
	''' <summary>
	''' Enters PoistneZamestnanec and PoistneSpolu.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "NPZamestnanec", "Nemocenské zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property NPZamestnanec() As Decimal
		Get
			Return _nPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("NPZamestnanec", _nPZamestnanec, Value)
		End Set
	End Property
	Dim _nPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZNPZamestnavatel", "VZ Nemocenské zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property VZNPZamestnavatel() As Decimal
		Get
			Return _vZNPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZNPZamestnavatel", _vZNPZamestnavatel, Value)
		End Set
	End Property
	Dim _vZNPZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "NPZamestnavatel", "Nemocenské zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property NPZamestnavatel() As Decimal
		Get
			Return _nPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("NPZamestnavatel", _nPZamestnavatel, Value)
		End Set
	End Property
	Dim _nPZamestnavatel As Decimal
	''' <summary>
	''' The employer ...Pot amounts are kept apart from the plain employer amounts. They are left
	''' out of PoistneZamestnavatel and PoistneSpolu and are counted only in PoistneZtelIbaPotr and
	''' PoistneZamtelPotravin.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "NPZamestnavatelPot", "Nemocenské zamestnávateľ potr."), ShowInGrid(InGrid.Column)>
	Public Property NPZamestnavatelPot() As Decimal
		Get
			Return _nPZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("NPZamestnavatelPot", _nPZamestnavatelPot, Value)
		End Set
	End Property
	Dim _nPZamestnavatelPot As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZSPZamestnanec", "VZ Starobné zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property VZSPZamestnanec() As Decimal
		Get
			Return _vZSPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZSPZamestnanec", _vZSPZamestnanec, Value)
		End Set
	End Property
	Dim _vZSPZamestnanec As Decimal

	''' <summary>
	''' Enters PoistneZamestnanec and PoistneSpolu.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "SPZamestnanec", "Starobné zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property SPZamestnanec() As Decimal
		Get
			Return _sPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("SPZamestnanec", _sPZamestnanec, Value)
		End Set
	End Property
	Dim _sPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZSPZamestnavatel", "VZ Starobné zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property VZSPZamestnavatel() As Decimal
		Get
			Return _vZSPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZSPZamestnavatel", _vZSPZamestnavatel, Value)
		End Set
	End Property
	Dim _vZSPZamestnavatel As Decimal

	''' <summary>
	''' Enters PoistneZamestnavatel and PoistneSpolu; its ...Pot counterpart follows.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "SPZamestnavatel", "Starobné zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property SPZamestnavatel() As Decimal
		Get
			Return _sPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("SPZamestnavatel", _sPZamestnavatel, Value)
		End Set
	End Property
	Dim _sPZamestnavatel As Decimal
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "SPZamestnavatelPot", "Starobné zamestnávateľ potr."), ShowInGrid(InGrid.Column)>
	Public Property SPZamestnavatelPot() As Decimal
		Get
			Return _sPZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("SPZamestnavatelPot", _sPZamestnavatelPot, Value)
		End Set
	End Property
	Dim _sPZamestnavatelPot As Decimal

	''' <summary>
	''' This branch has only employee-side properties, with no employer or ...Pot counterpart.
	''' OSPZamestnanec is the fifth term of PoistneZamestnanec.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZOSPZamestnanec", "VZ Osobitné soc. zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property VZOSPZamestnanec() As Decimal
		Get
			Return _vZOSPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZOSPZamestnanec", _vZOSPZamestnanec, Value)
		End Set
	End Property
	Dim _vZOSPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "OSPZamestnanec", "Osobitné soc. zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property OSPZamestnanec() As Decimal
		Get
			Return _oSPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("OSPZamestnanec", _oSPZamestnanec, Value)
		End Set
	End Property
	Dim _oSPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZIPZamestnanec", "VZ Invalidné zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property VZIPZamestnanec() As Decimal
		Get
			Return _vZiPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZIPZamestnanec", _vZiPZamestnanec, Value)
		End Set
	End Property
	Dim _vZiPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "IPZamestnanec", "Invalidné zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property IPZamestnanec() As Decimal
		Get
			Return _iPZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("IPZamestnanec", _iPZamestnanec, Value)
		End Set
	End Property
	Dim _iPZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZIPZamestnavatel", "VZ Invalidné zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property VZIPZamestnavatel() As Decimal
		Get
			Return _vZIPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZIPZamestnavatel", _vZIPZamestnavatel, Value)
		End Set
	End Property
	Dim _vZIPZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "IPZamestnavatel", "Invalidné zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property IPZamestnavatel() As Decimal
		Get
			Return _iPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("IPZamestnavatel", _iPZamestnavatel, Value)
		End Set
	End Property
	Dim _iPZamestnavatel As Decimal
	''' <summary>
	''' Counted in PoistneZtelIbaPotr and PoistneZamtelPotravin only, like the other ...Pot amounts.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "IPZamestnavatel", "Invalidné zamestnávateľ potr."), ShowInGrid(InGrid.Column)>
	Public Property IPZamestnavatelPot() As Decimal
		Get
			Return _iPZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("IPZamestnavatelPot", _iPZamestnavatelPot, Value)
		End Set
	End Property
	Dim _iPZamestnavatelPot As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZPvNZamestnanec", "VZ Poistenie v nezamestnanosti zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property VZPvNZamestnanec() As Decimal
		Get
			Return _vZPvNZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZPvNZamestnanec", _vZPvNZamestnanec, Value)
		End Set
	End Property
	Dim _vZPvNZamestnanec As Decimal

	''' <summary>
	''' Enters PoistneZamestnanec and PoistneSpolu.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PvNZamestnanec", "Poistenie v nezamestnanosti zamestnanec"), ShowInGrid(InGrid.Column)>
	Public Property PvNZamestnanec() As Decimal
		Get
			Return _pvNZamestnanec
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("PvNZamestnanec", _pvNZamestnanec, Value)
		End Set
	End Property
	Dim _pvNZamestnanec As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZPvNZamestnavatel", "VZ Poistenie v nezamestnanosti zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property VZPvNZamestnavatel() As Decimal
		Get
			Return _vZPvNZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZPvNZamestnavatel", _vZPvNZamestnavatel, Value)
		End Set
	End Property
	Dim _vZPvNZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PvNZamestnavatel", "Poistenie v nezamestnanosti zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property PvNZamestnavatel() As Decimal
		Get
			Return _pvNZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("PvNZamestnavatel", _pvNZamestnavatel, Value)
		End Set
	End Property
	Dim _pvNZamestnavatel As Decimal
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PvNZamestnavatelPot", "Poistenie v nezamestnanosti zamestnávateľ potr."), ShowInGrid(InGrid.Column)>
	Public Property PvNZamestnavatelPot() As Decimal
		Get
			Return _pvNZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("PvNZamestnavatelPot", _pvNZamestnavatelPot, Value)
		End Set
	End Property
	Dim _pvNZamestnavatelPot As Decimal

	''' <summary>
	''' This branch has only employer-side properties. PfpZamestnavatel enters PoistneZamestnavatel
	''' and PoistneSpolu, and PfpZamestnavatelPot enters the two ...Pot totals.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZPfpZamestnavatel", "VZ PFP zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property VZPfpZamestnavatel() As Decimal
		Get
			Return _vZPfpZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZPfpZamestnavatel", _vZPfpZamestnavatel, Value)
		End Set
	End Property
	Dim _vZPfpZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PfpZamestnavatel", "Poistenie fin. podpory zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public Property PfpZamestnavatel() As Decimal
		Get
			Return _pfpZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("PfpZamestnavatel", _pfpZamestnavatel, Value)
		End Set
	End Property
	Dim _pfpZamestnavatel As Decimal
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PfpZamestnavatelPot", "Poistenie fin. podpory zamestnávateľ potr."), ShowInGrid(InGrid.Column)>
	Public Property PfpZamestnavatelPot() As Decimal
		Get
			Return _pfpZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("PfpZamestnavatelPot", _pfpZamestnavatelPot, Value)
		End Set
	End Property
	Dim _pfpZamestnavatelPot As Decimal

	''' <summary>
	''' The UP branch has an employer amount but no ...Pot variant. For that reason UPZamestnavatel
	''' itself is one of the terms of PoistneZamtelPotravin.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZUPZamestnavatel", "VZ Úrazové poistenie"), ShowInGrid(InGrid.Column)>
	Public Property VZUPZamestnavatel() As Decimal
		Get
			Return _vZUPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZUPZamestnavatel", _vZUPZamestnavatel, Value)
		End Set
	End Property
	Dim _vZUPZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "UPZamestnavatel", "Úrazové poistenie"), ShowInGrid(InGrid.Column)>
	Public Property UPZamestnavatel() As Decimal
		Get
			Return _uPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("UPZamestnavatel", _uPZamestnavatel, Value)
		End Set
	End Property
	Dim _uPZamestnavatel As Decimal

	''' <summary>
	''' Like UP, the GP branch has no ...Pot variant, so GPZamestnavatel itself is summed in
	''' PoistneZamtelPotravin.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZGPZamestnavatel", "VZ Garančné poistenie"), ShowInGrid(InGrid.Column)>
	Public Property VZGPZamestnavatel() As Decimal
		Get
			Return _vZGPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZGPZamestnavatel", _vZGPZamestnavatel, Value)
		End Set
	End Property
	Dim _vZGPZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "GPZamestnavatel", "Garančné poistenie"), ShowInGrid(InGrid.Column)>
	Public Property GPZamestnavatel() As Decimal
		Get
			Return _gPZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("GPZamestnavatel", _gPZamestnavatel, Value)
		End Set
	End Property
	Dim _gPZamestnavatel As Decimal

	''' <summary>
	''' The RFS branch has a plain and a ...Pot employer amount, like NP, SP, IP, PvN and Pfp.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VZRFSZamestnavatel", "VZ Rezervný fond solidarity"), ShowInGrid(InGrid.Column)>
	Public Property VZRFSZamestnavatel() As Decimal
		Get
			Return _vZRFSZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("VZRFSZamestnavatel", _vZRFSZamestnavatel, Value)
		End Set
	End Property
	Dim _vZRFSZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RFSZamestnavatel", "Rezervný fond solidarity"), ShowInGrid(InGrid.Column)>
	Public Property RFSZamestnavatel() As Decimal
		Get
			Return _rFSZamestnavatel
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("RFSZamestnavatel", _rFSZamestnavatel, Value)
		End Set
	End Property
	Dim _rFSZamestnavatel As Decimal

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "RFSZamestnavatelPot", "Rezervný fond solidarity potr."), ShowInGrid(InGrid.Column)>
	Public Property RFSZamestnavatelPot() As Decimal
		Get
			Return _rFSZamestnavatelPot
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("RFSZamestnavatelPot", _rFSZamestnavatelPot, Value)
		End Set
	End Property
	Dim _rFSZamestnavatelPot As Decimal

	''' <summary>
	''' A stored day count with no computation or range check in this class.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "DniObdPar26", "Počet dní obdobia podľa § 26"), ShowInGrid(InGrid.Column)>
	Public Property DniObdPar26() As Integer
		Get
			Return _dniObdPar26
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("DniObdPar26", _dniObdPar26, Value)
		End Set
	End Property
	Dim _dniObdPar26 As Integer

	''' <summary>
	''' The Date properties are non-nullable, so an unset bound holds Date.MinValue rather than
	''' Nothing; code testing for an empty period has to compare against that value.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VylucDobyObdobieOd", "VylucDobyObdobieOd"), ShowInGrid(InGrid.Column)>
	Public Property VylucDobyObdobieOd() As Date
		Get
			Return _vylucDobyObdobieOd
		End Get
		Set(ByVal Value As Date)
			SetPropertyValue(Of Date)("VylucDobyObdobieOd", _vylucDobyObdobieOd, Value)
		End Set
	End Property
	Dim _vylucDobyObdobieOd As Date

	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VylucDobyObdobieDo", "VylucDobyObdobieDo"), ShowInGrid(InGrid.Column)>
	Public Property VylucDobyObdobieDo() As Date
		Get
			Return _vylucDobyObdobieDo
		End Get
		Set(ByVal Value As Date)
			SetPropertyValue(Of Date)("VylucDobyObdobieDo", _vylucDobyObdobieDo, Value)
		End Set
	End Property
	Dim _vylucDobyObdobieDo As Date

	''' <summary>
	''' Stored on its own, not computed from VylucDobyObdobieOd/Do here, so a change to either bound
	''' leaves this count unchanged.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "VylucDobyTrva", "VylucDobyTrva"), ShowInGrid(InGrid.Column)>
	Public Property VylucDobyTrva() As Integer
		Get
			Return _vylucDobyTrva
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("VylucDobyTrva", _vylucDobyTrva, Value)
		End Set
	End Property
	Dim _vylucDobyTrva As Integer

#Region "dpp"

	''' <summary>
	''' A stored hour total; it enters none of the alias totals.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "OdpracovaneHodiny", "Odpracované hodiny"), ShowInGrid(InGrid.Column)>
	Public Property OdpracovaneHodiny() As Decimal
		Get
			Return _odpracovaneHodiny
		End Get
		Set(ByVal Value As Decimal)
			SetPropertyValue(Of Decimal)("OdpracovaneHodiny", _odpracovaneHodiny, Value)
		End Set
	End Property
	Dim _odpracovaneHodiny As Decimal

#End Region

	''' <summary>
	''' PersistentAlias lets XPO use this total in criteria and sorting as the expression itself, so
	''' the database can compute it. Example: NP 10, SP 40, IP 30, PvN 5, OSP 2 gives 87.
	''' </summary>
	<PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec"), DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZamestnanec", "Poistné zamestnanec"), ShowInGrid(InGrid.Column)>
	Public ReadOnly Property PoistneZamestnanec() As Decimal
		Get
			' EvaluateAlias evaluates the alias against this object's current values, so unsaved
			' edits show up at once. CDec turns the Object result into Decimal, and a Nothing
			' result becomes 0.
			Dim val = CDec(EvaluateAlias("PoistneZamestnanec"))
			Return val
		End Get
	End Property

	''' <summary>
	''' Sums the eight plain employer amounts and leaves out every ...Pot amount. Example: NP 15, SP
	''' 60, IP 20, PvN 5, Pfp 3, UP 4, GP 1, RFS 22 gives 130.
	''' </summary>
	<PersistentAlias("NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + PfpZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel"), DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZamestnavatel", "Poistné zamestnávateľ"), ShowInGrid(InGrid.Column)>
	Public ReadOnly Property PoistneZamestnavatel() As Decimal
		Get
			Dim val = CDec(EvaluateAlias("PoistneZamestnavatel"))
			Return val
		End Get
	End Property

	''' <summary>
	''' The thirteen terms are the five of PoistneZamestnanec followed by the eight of
	''' PoistneZamestnavatel, written out instead of referring to those aliases. With the examples
	''' above it gives 87 + 130 = 217; adding a branch to either alias without adding it here breaks
	''' that equality.
	''' </summary>
	<PersistentAlias("NPZamestnanec + SPZamestnanec + IPZamestnanec + PvNZamestnanec + OSPZamestnanec + NPZamestnavatel + SPZamestnavatel + IPZamestnavatel + PvNZamestnavatel + PfpZamestnavatel + UPZamestnavatel + GPZamestnavatel + RFSZamestnavatel"), DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoistneSpolu", "Poistné spolu"), ShowInGrid(InGrid.Column)>
	Public ReadOnly Property PoistneSpolu() As Decimal
		Get
			Dim val = CDec(EvaluateAlias("PoistneSpolu"))
			Return val
		End Get
	End Property

	''' <summary>
	''' A stored integer kept out of the grid; this class gives it no meaning beyond storage.
	''' </summary>
	<DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoSkonceni", "Po skončení"), ShowInGrid(InGrid.AlwaysHidden)>
	Public Property PoSkonceni() As Integer
		Get
			Return _poSkonceni
		End Get
		Set(ByVal Value As Integer)
			SetPropertyValue(Of Integer)("PoSkonceni", _poSkonceni, Value)
		End Set
	End Property
	Dim _poSkonceni As Integer

	<PersistentAlias("iif(IsNull(NPZamestnavatelPot),0,NPZamestnavatelPot)+
					iif(IsNull(SPZamestnavatelPot),0,SPZamestnavatelPot)+
					iif(IsNull(IPZamestnavatelPot),0,IPZamestnavatelPot)+
					iif(IsNull(PvNZamestnavatelPot),0,PvNZamestnavatelPot)+
					iif(IsNull(PfpZamestnavatelPot),0,PfpZamestnavatelPot)+
					iif(IsNull(RFSZamestnavatelPot),0,RFSZamestnavatelPot)"), DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZtelIbaPotr", "Poistné iba potr."), ShowInGrid(InGrid.Column)>
	Public ReadOnly Property PoistneZtelIbaPotr() As Decimal
		Get
			' The alias sums the six employer ...Pot amounts. Each is wrapped as
			' iif(IsNull(x),0,x), so a null column counts as 0 instead of making the whole sum
			' null when XPO evaluates it in a query. Example: NP 3, SP 12, IP 4, PvN 1, Pfp 0, RFS
			' 2 gives 22.
			Dim val = CDec(EvaluateAlias("PoistneZtelIbaPotr"))
			Return val
		End Get
	End Property

	<PersistentAlias("IsNull(NPZamestnavatelPot,0)+
                    IsNull(SPZamestnavatelPot,0)+
                    IsNull(IPZamestnavatelPot,0)+
                    IsNull(PvNZamestnavatelPot,0)+
                    IsNull(GPZamestnavatel,0)+
                    IsNull(UPZamestnavatel,0)+
                    IsNull(RFSZamestnavatelPot,0)+
                    IsNull(PfpZamestnavatelPot,0)"),
	DXDisplayName(GetType(tVykazSocialnaPoistovnaPriloha), "EcoSunDataRes", "PoistneZamtelPotravin", "Poistné spolu potravinová"), ShowInGrid(InGrid.Column)>
	Public ReadOnly Property PoistneZamtelPotravin() As Decimal
		Get
			' The alias sums the same six ...Pot amounts plus the plain GPZamestnavatel and
			' UPZamestnavatel, since those two branches have no ...Pot property. It uses the
			' two-argument IsNull(x,0), which yields 0 for a null value. Continuing the example,
			' 22 + GP 1 + UP 4 gives 27.
			Dim val = CDec(EvaluateAlias("PoistneZamtelPotravin"))
			Return val
		End Get
	End Property

	''' <summary>
	''' Overrides the base member so these rows always supply an empty string to any code that reads
	''' LogString from XpoEcoSun.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property

	''' <summary>
	''' Marks the single-parent end of the association named SPVykaz-SpVykazPriloha. XPO pairs it
	''' with the collection on tVykazSocialnaPoistovna that carries the same name, so setting Vykaz
	''' also updates that parent's collection.
	''' </summary>
	<Association("SPVykaz-SpVykazPriloha", GetType(tVykazSocialnaPoistovna))>
	Public Property Vykaz As tVykazSocialnaPoistovna
		Get
			Return _vykaz
		End Get
		Set(value As tVykazSocialnaPoistovna)
			SetPropertyValue("Vykaz", _vykaz, value)
		End Set
	End Property
	Dim _vykaz As tVykazSocialnaPoistovna

#Region " Fields, FieldsClass "

	''' <summary>
	''' Built on the first read and then reused. Because a root FieldsClass carries no path, its
	''' operands name members of this class directly.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
			Return _Fields
		End Get
	End Property
	Private Shared _Fields As FieldsClass

	''' <summary>
	''' Each property returns an operand for one member. It calls GetNestedName from
	''' XPObjectBase.FieldsClass, which prefixes the path this instance was built with. A root
	''' instance yields plain names such as KalenarneDni, and an instance built with a path yields
	''' names under that path.
	''' </summary>
	Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

		''' <summary>
		''' Used by the shared Fields property to build the root with no path prefix.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Lets another class's FieldsClass build this one under its own member name, so operands
		''' here get prefixed with that path.
		''' </summary>
		Public Sub New(ByVal propertyName As String)
			MyBase.New(propertyName)
		End Sub

		''' <summary>
		''' These constants are "Mesiac" and "Rok", not the property names iMesiac/iRok, and match
		''' the strings passed to their setters.
		''' </summary>
		Public Const MesiacFieldName As String = "Mesiac"
		Public Const RokFieldName As String = "Rok"

		Public ReadOnly Property Mesiac As OperandProperty
			Get
				' A new OperandProperty is built on every read. Callers combine it with operators
				' into criteria, for example Fields.Mesiac = 3 as a filter on that month.
				Return New OperandProperty(GetNestedName(MesiacFieldName))
			End Get
		End Property
		Public ReadOnly Property Rok As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RokFieldName))
			End Get
		End Property
		''' <summary>
		''' Unlike Mesiac and Rok, these constants equal the property names, matching the NameOf
		''' calls in the setters.
		''' </summary>
		Public Const MesiacSpatneFieldName As String = "MesiacSpatne"
		Public ReadOnly Property MesiacSpatne As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(MesiacSpatneFieldName))
			End Get
		End Property
		Public Const RokSpatneFieldName As String = "RokSpatne"
		Public ReadOnly Property RokSpatne As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RokSpatneFieldName))
			End Get
		End Property
		Public Const ZamestnanecFieldName As String = "Zamestnanec"
		''' <summary>
		''' Returns the employee class's FieldsClass built with the path Zamestnanec. Its members
		''' therefore resolve as Zamestnanec.Member, which lets a filter on these rows reach
		''' employee fields.
		''' </summary>
		Public ReadOnly Property Zamestnanec As tPamKmen.FieldsClass
			Get
				Return New tPamKmen.FieldsClass(GetNestedName(ZamestnanecFieldName))
			End Get
		End Property
		Public Const PracovnyPomerFieldName As String = "PracovnyPomer"
		''' <summary>
		''' Same nesting as Zamestnanec, with the path PracovnyPomer.
		''' </summary>
		Public ReadOnly Property PracovnyPomer As tPamPracovnyPomer.FieldsClass
			Get
				Return New tPamPracovnyPomer.FieldsClass(GetNestedName(PracovnyPomerFieldName))
			End Get
		End Property
		Public Const KalenarneDniFieldName As String = "KalenarneDni"
		Public ReadOnly Property KalenarneDni As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(KalenarneDniFieldName))
			End Get
		End Property
		Public Const DniStrajkuFieldName As String = "DniStrajku"
		Public ReadOnly Property DniStrajku As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DniStrajkuFieldName))
			End Get
		End Property
		Public Const TypZamestnancaFieldName As String = "TypZamestnanca"
		Public ReadOnly Property TypZamestnanca As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(TypZamestnancaFieldName))
			End Get
		End Property
		Public Const RozsahNPFieldName As String = "RozsahNP"
		Public ReadOnly Property RozsahNP As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahNPFieldName))
			End Get
		End Property
		Public Const RozsahSPFieldName As String = "RozsahSP"
		Public ReadOnly Property RozsahSP As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahSPFieldName))
			End Get
		End Property
		''' <summary>
		''' The string form of RozsahSP gets its own operand, so criteria can compare either the
		''' integer or the string.
		''' </summary>
		Public Const RozsahSPstrFieldName As String = "RozsahSPstr"
		Public ReadOnly Property RozsahSPstr As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahSPstrFieldName))
			End Get
		End Property
		Public Const RozsahIPFieldName As String = "RozsahIP"
		Public ReadOnly Property RozsahIP As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahIPFieldName))
			End Get
		End Property
		Public Const RozsahPvNFieldName As String = "RozsahPvN"
		Public ReadOnly Property RozsahPvN As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahPvNFieldName))
			End Get
		End Property
		Public Const RozsahUPFieldName As String = "RozsahUP"
		Public ReadOnly Property RozsahUP As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahUPFieldName))
			End Get
		End Property
		Public Const RozsahGPFieldName As String = "RozsahGP"
		Public ReadOnly Property RozsahGP As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahGPFieldName))
			End Get
		End Property
		Public Const RozsahRfsFieldName As String = "RozsahRfs"
		Public ReadOnly Property RozsahRfs As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RozsahRfsFieldName))
			End Get
		End Property
		''' <summary>
		''' The constants and operands in this class need not follow declaration order; each just
		''' names one member.
		''' </summary>
		Public Const VZNPZamestnanecFieldName As String = "VZNPZamestnanec"
		Public ReadOnly Property VZNPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZNPZamestnanecFieldName))
			End Get
		End Property
		Public Const VynimkaVZFieldName As String = "VynimkaVZ"
		Public ReadOnly Property VynimkaVZ As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VynimkaVZFieldName))
			End Get
		End Property
		Public Const NPZamestnanecFieldName As String = "NPZamestnanec"
		Public ReadOnly Property NPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(NPZamestnanecFieldName))
			End Get
		End Property
		Public Const VZNPZamestnavatelFieldName As String = "VZNPZamestnavatel"
		Public ReadOnly Property VZNPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZNPZamestnavatelFieldName))
			End Get
		End Property
		Public Const NPZamestnavatelFieldName As String = "NPZamestnavatel"
		Public ReadOnly Property NPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(NPZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZSPZamestnanecFieldName As String = "VZSPZamestnanec"
		Public ReadOnly Property VZSPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZSPZamestnanecFieldName))
			End Get
		End Property
		Public Const SPZamestnanecFieldName As String = "SPZamestnanec"
		Public ReadOnly Property SPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SPZamestnanecFieldName))
			End Get
		End Property
		Public Const VZSPZamestnavatelFieldName As String = "VZSPZamestnavatel"
		Public ReadOnly Property VZSPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZSPZamestnavatelFieldName))
			End Get
		End Property
		Public Const SPZamestnavatelFieldName As String = "SPZamestnavatel"
		Public ReadOnly Property SPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(SPZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZIPZamestnanecFieldName As String = "VZIPZamestnanec"
		Public ReadOnly Property VZIPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZIPZamestnanecFieldName))
			End Get
		End Property
		Public Const IPZamestnanecFieldName As String = "IPZamestnanec"
		Public ReadOnly Property IPZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(IPZamestnanecFieldName))
			End Get
		End Property
		Public Const VZIPZamestnavatelFieldName As String = "VZIPZamestnavatel"
		Public ReadOnly Property VZIPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZIPZamestnavatelFieldName))
			End Get
		End Property
		Public Const IPZamestnavatelFieldName As String = "IPZamestnavatel"
		Public ReadOnly Property IPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(IPZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZPvNZamestnanecFieldName As String = "VZPvNZamestnanec"
		Public ReadOnly Property VZPvNZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZPvNZamestnanecFieldName))
			End Get
		End Property
		Public Const PvNZamestnanecFieldName As String = "PvNZamestnanec"
		Public ReadOnly Property PvNZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PvNZamestnanecFieldName))
			End Get
		End Property
		Public Const VZPvNZamestnavatelFieldName As String = "VZPvNZamestnavatel"
		Public ReadOnly Property VZPvNZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZPvNZamestnavatelFieldName))
			End Get
		End Property
		Public Const PvNZamestnavatelFieldName As String = "PvNZamestnavatel"
		Public ReadOnly Property PvNZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PvNZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZUPZamestnavatelFieldName As String = "VZUPZamestnavatel"
		Public ReadOnly Property VZUPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZUPZamestnavatelFieldName))
			End Get
		End Property
		Public Const UPZamestnavatelFieldName As String = "UPZamestnavatel"
		Public ReadOnly Property UPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(UPZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZGPZamestnavatelFieldName As String = "VZGPZamestnavatel"
		Public ReadOnly Property VZGPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZGPZamestnavatelFieldName))
			End Get
		End Property
		Public Const GPZamestnavatelFieldName As String = "GPZamestnavatel"
		Public ReadOnly Property GPZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(GPZamestnavatelFieldName))
			End Get
		End Property
		Public Const VZRFSZamestnavatelFieldName As String = "VZRFSZamestnavatel"
		Public ReadOnly Property VZRFSZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VZRFSZamestnavatelFieldName))
			End Get
		End Property
		Public Const RFSZamestnavatelFieldName As String = "RFSZamestnavatel"
		Public ReadOnly Property RFSZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(RFSZamestnavatelFieldName))
			End Get
		End Property
		Public Const VykazFieldName As String = "Vykaz"
		''' <summary>
		''' Nests the parent report's FieldsClass under Vykaz, so criteria on these rows can filter
		''' by fields of their tVykazSocialnaPoistovna.
		''' </summary>
		Public ReadOnly Property Vykaz As tVykazSocialnaPoistovna.FieldsClass
			Get
				Return New tVykazSocialnaPoistovna.FieldsClass(GetNestedName(VykazFieldName))
			End Get
		End Property
		Public Const PoistneZamestnanecFieldName As String = "PoistneZamestnanec"
		''' <summary>
		''' Naming an alias property here works in criteria because XPO expands the PersistentAlias
		''' expression. Filtering or sorting rows by PoistneZamestnanec therefore runs as the summed
		''' expression in the query.
		''' </summary>
		Public ReadOnly Property PoistneZamestnanec As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PoistneZamestnanecFieldName))
			End Get
		End Property
		Public Const PoistneZamestnavatelFieldName As String = "PoistneZamestnavatel"
		Public ReadOnly Property PoistneZamestnavatel As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PoistneZamestnavatelFieldName))
			End Get
		End Property
		Public Const PoistneSpoluFieldName As String = "PoistneSpolu"
		''' <summary>
		''' Refers to the thirteen-term alias, so a filter such as PoistneSpolu greater than 0 is
		''' evaluated over all employee and employer amounts in the query.
		''' </summary>
		Public ReadOnly Property PoistneSpolu As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PoistneSpoluFieldName))
			End Get
		End Property
		Public Const PoSkonceniFieldName As String = "PoSkonceni"
		''' <summary>
		''' Gives criteria access to the hidden PoSkonceni value even though the grid never shows
		''' it.
		''' </summary>
		Public ReadOnly Property PoSkonceni As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(PoSkonceniFieldName))
			End Get
		End Property
		Public Const DniObdPar26FieldName As String = "DniObdPar26"
		Public ReadOnly Property DniObdPar26 As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(DniObdPar26FieldName))
			End Get
		End Property
		Public Const VylucDobyObdobieOdFieldName As String = "VylucDobyObdobieOd"
		''' <summary>
		''' Comparisons on these date operands see unset bounds as Date.MinValue, because the
		''' properties are non-nullable Date.
		''' </summary>
		Public ReadOnly Property VylucDobyObdobieOd As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VylucDobyObdobieOdFieldName))
			End Get
		End Property
		Public Const VylucDobyObdobieDoFieldName As String = "VylucDobyObdobieDo"
		Public ReadOnly Property VylucDobyObdobieDo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VylucDobyObdobieDoFieldName))
			End Get
		End Property
		Public Const VylucDobyTrvaFieldName As String = "VylucDobyTrva"
		''' <summary>
		''' Operand for the stored duration count, which is independent of the two date bounds.
		''' </summary>
		Public ReadOnly Property VylucDobyTrva As OperandProperty
			Get
				Return New OperandProperty(GetNestedName(VylucDobyTrvaFieldName))
			End Get
		End Property
	End Class

#End Region

End Class

' Persistent XPO record for one split line of a tPenaznyDennik entry, linked to the parent through
' the "PenaznyDennik-Rozuctovanie" association. It stores its own amount, reduced base, movement
' breakdown, note and flags. Its read-only values Prijem, Vydaj and HodnotaPohybu are
' PersistentAlias expressions evaluated against the parent entry. They decide which parent values
' or own values are reported.
Imports DevExpress.Docs.Model
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraPrinting.Native.WebClientUIControl
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<Fw.Data.Aplikacia(eAplikaciaTyp.FinancnyUcet)>
<Fw.Data.NazovTabulky("Peňažný denník rozúčtovanie", "Peňažný denník rozúčtovania")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ziadny)>
Public Class tPenaznyDennikRozuctovanie
	Inherits XpoEcoSunRocna
	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
		InitValidator(ValidatorGlobal.PridajValidator(New tPenaznyDennikRozuctovanieValidator))
	End Sub

	Public Sub New(session As UnitOfWorkEcoSun, pPenaznyDennik As tPenaznyDennik, pCiastka As Decimal, pPohybClenenie As tPohybCleneniePenaznyDennik, pPoznamka As String)
		' MyClass.New runs this class's session constructor, so the validator is attached before
		' the property setters below fire.
		MyClass.New(session)

		PenaznyDennik = pPenaznyDennik
		Ciastka = pCiastka
		PohybClenenie = pPohybClenenie
		Poznamka = pPoznamka

		' Marks a freshly built split as not yet allocated, so HodnotaPohybu reports the parent's
		' ZakladPoKrateni until this flag is cleared. The flag is NonPersistent, so it lives only
		' on this in-memory instance.
		Nerozuctovane = True
	End Sub

	Private _penaznyDennik As tPenaznyDennik

	<Association("PenaznyDennik-Rozuctovanie")>
	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PenaznyDennik", "Peňažný denník")>
	Public Property PenaznyDennik() As tPenaznyDennik
		Get
			Return _penaznyDennik
		End Get
		Set(ByVal value As tPenaznyDennik)
			' The association name must match the one on the parent's collection side for XPO to
			' pair the two ends.
			SetPropertyValue("PenaznyDennik", _penaznyDennik, value)
		End Set
	End Property

	Private _ciastka As Decimal

	<DXDisplayName(GetType(tPenaznyDennikRozuctovanie), "EcoSunDataRes", "Ciastka", "Čiastka")>
	Public Property Ciastka() As Decimal
		Get
			Return _ciastka
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("Ciastka", _ciastka, value)
		End Set
	End Property

	Private _zakladPoKrateni As Decimal

	<DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladPoKrateni", "Základ po krátení")>
	Public Property ZakladPoKrateni() As Decimal
		Get
			Return _zakladPoKrateni
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue("ZakladPoKrateni", _zakladPoKrateni, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPenaznyDennikRozuctovanie), "EcoSunDataRes", "HodnotaPohybu", "Hodnota pohybu")>
	<PersistentAlias("iif(Nerozuctovane or isnull(Nerozuctovane), PenaznyDennik.ZakladPoKrateni, ZakladPoKrateni)")>
	Public ReadOnly Property HodnotaPohybu As Decimal
		Get
			' While Nerozuctovane is True or null, the parent's ZakladPoKrateni is used; otherwise
			' this row's own ZakladPoKrateni is used. For example, with parent 100 and own 80, the
			' result is 100 while the flag is set and 80 after it is cleared.
			Return EvaluateAlias("HodnotaPohybu")
		End Get
	End Property

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Prijem", "Príjem")>
	<ShowInGrid(InGrid.Yes)>
	<PersistentAlias("iif(PenaznyDennik.Prijem<>0, Ciastka, 0)")>
	Public ReadOnly Property Prijem As Decimal
		Get
			' Only whether the parent's Prijem is nonzero matters, not its size or sign. With
			' parent Prijem 500 and Ciastka 120, this gives 120. If the parent has both Prijem and
			' Vydaj nonzero, both aliases return Ciastka.
			Return EvaluateAlias("Prijem")
		End Get
	End Property

	Private _vydaj As Decimal

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Vydaj", "Výdaj")>
	<ShowInGrid(InGrid.Yes)>
	<PersistentAlias("iif(PenaznyDennik.Vydaj<>0, Ciastka, 0)")>
	Public ReadOnly Property Vydaj As Decimal
		Get
			Return EvaluateAlias("Vydaj")
		End Get
	End Property

	Private _pohybClenenie As tPohybCleneniePenaznyDennik

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PohybClenenie", "Pohyb PD")>
	Public Property PohybClenenie() As tPohybCleneniePenaznyDennik
		Get
			Return _pohybClenenie
		End Get
		Set(ByVal value As tPohybCleneniePenaznyDennik)
			SetPropertyValue("PohybClenenie", _pohybClenenie, value)
		End Set
	End Property

	Private _poznamka As String

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Poznamka", "Poznámka")>
	<Size(250)>
	Public Property Poznamka() As String
		Get
			Return _poznamka
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Poznamka", _poznamka, value)
		End Set
	End Property

	''' <summary>
	''' The Size attribute limits the column to 8 characters, and the same limit applies to Zaz_den
	''' below.
	''' </summary>
	Private _zaznam As String

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Zaznam", "Záznam")>
	<Size(8)>
	Public Property Zaznam() As String
		Get
			Return _zaznam
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Zaznam", _zaznam, value)
		End Set
	End Property

	Private _zaz_den As String

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Zaz_den", "Zaz_den")>
	<Size(8)>
	Public Property Zaz_den() As String
		Get
			Return _zaz_den
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Zaz_den", _zaz_den, value)
		End Set
	End Property

	''' <summary>
	''' Nothing restores this field on load, because it is never saved. A reloaded object starts at
	''' False and so uses its own ZakladPoKrateni in HodnotaPohybu.
	''' </summary>
	Private _Nerozuctovane As Boolean

	<NonPersistent>
	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Nerozuctovane", "Nerozúčtované")>
	<ShowInGrid(InGrid.Default)>
	Public Property Nerozuctovane As Boolean
		Get
			Return _Nerozuctovane
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(Nerozuctovane), _Nerozuctovane, value)
		End Set
	End Property

	Private _JePreplatokUhrady As Boolean

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "JePreplatokUhrady", "Preplatok úhrady")>
	Public Property JePreplatokUhrady As Boolean
		Get
			Return _JePreplatokUhrady
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(JePreplatokUhrady), _JePreplatokUhrady, value)
		End Set
	End Property

	''' <summary>
	''' Stored in a column of up to 200 characters and has no DXDisplayName, unlike the other
	''' properties.
	''' </summary>
	Private _KlucRozuctovaniaJU As String

	<Size(200)>
	Public Property KlucRozuctovaniaJU As String
		Get
			Return _KlucRozuctovaniaJU
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(KlucRozuctovaniaJU), _KlucRozuctovaniaJU, value)
		End Set
	End Property

	Private _DPH As Boolean

	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DPH", "DPH")>
	<ShowInGrid(InGrid.Default)>
	Public Property DPH() As Boolean
		Get
			Return _DPH
		End Get
		Set(ByVal value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(DPH), _DPH, value)
		End Set
	End Property


	<DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString As String
		Get
			' Null-conditional access makes each missing link yield an empty part, but the
			' separators stay. With no PenaznyDennik and no PohybClenenie, the result is four
			' spaces followed by Poznamka.
			Dim pom As String = PenaznyDennik?.DennikDoklad?.AgendaDennik?.Cislo.ToString() & " " & PenaznyDennik?.DennikDoklad?.DruhDokladu?.Druh & " " & PenaznyDennik?.DennikDoklad?.CisloDokladu.ToString() & " " & PohybClenenie?.NazovPohybu & " " & Me.Poznamka

			Return pom
		End Get
	End Property

End Class

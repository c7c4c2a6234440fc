' Persists one archived production slip with XPO: the worker, shift, order and operation norm it
' belongs to, its good, bad and repaired piece counts, its recorded and planned times, and its
' money amounts. Each writable property stores its value through SetPropertyValue, so XPO tracks
' the change for the owning session's next commit. The read-only columns are PersistentAlias
' expressions that XPO can use in database queries and that the getters evaluate in memory with
' EvaluateAlias. These aliases build on each other: Kusy feeds NormoMin, NormaCas and
' PlnenieNormy, and Rezia feeds CenaSpolu, so editing one formula changes the results of the
' others.
Option Strict On
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Utils.Filtering
Imports ObneDor.Fw.Base

''' <summary>
''' DeferredDeletion(False) makes XPO delete rows physically instead of flagging them as deleted, so
''' a deleted archive record is removed from the table.
''' </summary>
<DeferredDeletion(False), Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Mzdový lístok archív", "Mzdové lístky archív")>
Public Class tUkolovyListokArchiv
	Inherits XpoEcoSunRocna

	''' <summary>
	''' Backing fields for the persistent properties below. In this class they are written only
	''' through SetPropertyValue in the setters, so every change passes through XPO change tracking.
	''' </summary>
	Private _poradoveCislo As Decimal
	Private _cislo As Long
	Private _ean As String
	Private _VyrobnyPrikaz As tVyrobnyPrikaz
	Private _datum As Date
	Private _hs As tHS
	Private _zmena As tZmena
	Private _typZmeny As eTypZmeny
	Private _pracovnik As tOsoba
	Private _cisloPracPomeru As Integer
	Private _casZaZmenu As Integer
	Private _casPrestoje As Integer
	Private _vyrobok As tKatalog
	Private _operaciaVN As tVykonovaNorma
	Private _vyrobnaOperacia As tVyrobnaOperacia
	Private _normoMinuty As Decimal
	''' <summary>
	''' Sadzba is the only Double among the numeric amounts. Under Option Strict, combining it with
	''' the Decimal fields needs an explicit conversion.
	''' </summary>
	Private _sadzba As Double
	Private _koeficientOperacie As Decimal
	Private _normoEura As Decimal
	Private _kusyDobre As Decimal
	Private _kusyZle As Decimal
	Private _kusyOpravene As Decimal
	Private _pripravnyCas As Decimal
	Private _jednotkovyCas As Decimal
	Private _planJednotkovyCas As Decimal
	Private _planPripravnyCas As Decimal
	Private _casZaOperaciu As Decimal
	''' <summary>
	''' Stored as a TimeSpan, unlike the other time fields, which hold plain Integer or Decimal
	''' minute counts.
	''' </summary>
	Private _mnozstvoCasuE As TimeSpan
	Private _zaznam As String
	Private _DennikDoklad As tDennikDoklad
	Private _cena As Decimal
	Private _planovanyDatum As Date
	Private _planovanaOperacia As tVykonovaNorma
	Private _planovanyPracovnik As tOsoba
	Private _planovanePoradie As Decimal
	Private _cenaHusler As Decimal
	Private _minutyHusler As Decimal
	Private _mnozstvoHusler As Decimal
	Private _reziaOPN As Decimal
	Private _reziaVR As Decimal
	Private _zakazka As tPripad
	Private _zauctNNV As Boolean
	Private _zauctUNV As Boolean
	Private _typ As eTypUkolovehoListka
	Private _serioveCislo As String
	Private _cisloBoxu As String
	Private _cisloPanelu As String
	Private _skenovaniePoznamka As String

	''' <summary>
	''' XPO objects are created bound to a session. This record is saved or discarded together with
	''' the unit of work passed in here.
	''' </summary>
	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "PoradoveCislo", "P.č.")>
	Public Property PoradoveCislo As Decimal
		Get
			Return _poradoveCislo
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("PoradoveCislo", _poradoveCislo, value)
		End Set
	End Property

	''' <summary>
	''' Cislo is indexed, so lookups and filters by number can use a database index. It is also the
	''' first part of LogString.
	''' </summary>
	<ShowInGrid, DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Cislo", "Číslo"), Indexed, FilterLookup()>
	Public Property Cislo As Long
		Get
			Return _cislo
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)("Cislo", _cislo, value)
		End Set
	End Property

	''' <summary>
	''' The column is created 100 characters wide.
	''' </summary>
	<Size(100)>
	Public Property Ean As String
		Get
			Return _ean
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Ean", _ean, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "VyrobnyPrikaz", "Výrobný príkaz")>
	Public Property VyrobnyPrikaz As tVyrobnyPrikaz
		Get
			Return _VyrobnyPrikaz
		End Get
		Set(value As tVyrobnyPrikaz)
			SetPropertyValue(Of tVyrobnyPrikaz)("VyrobnyPrikaz", _VyrobnyPrikaz, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum As Date
		Get
			Return _datum
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("Datum", _datum, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "HS", "HS")>
	Public Property HS As tHS
		Get
			Return _hs
		End Get
		Set(value As tHS)
			SetPropertyValue(Of tHS)("HS", _hs, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Smena")>
	Public Property Zmena As tZmena
		Get
			Return _zmena
		End Get
		Set(value As tZmena)
			SetPropertyValue(Of tZmena)("Zmena", _zmena, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "TypZmeny", "Typ smeny")>
	Public Property TypZmeny As eTypZmeny
		Get
			Return _typZmeny
		End Get
		Set(value As eTypZmeny)
			SetPropertyValue(Of eTypZmeny)("TypZmeny", _typZmeny, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Pracovnik", "Pracovník")>
	Public Property Pracovnik As tOsoba
		Get
			Return _pracovnik
		End Get
		Set(value As tOsoba)
			SetPropertyValue(Of tOsoba)("Pracovnik", _pracovnik, value)
		End Set
	End Property

	Public Property CisloPracPomeru As Integer
		Get
			Return _cisloPracPomeru
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("CisloPracPomeru", _cisloPracPomeru, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "CasZaZmenu", "Čas za smenu")>
	Public Property CasZaZmenu As Integer
		Get
			Return _casZaZmenu
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("CasZaZmenu", _casZaZmenu, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "CasPrestoje", "Prestoje - Čas")>
	Public Property CasPrestoje As Integer
		Get
			Return _casPrestoje
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("CasPrestoje", _casPrestoje, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Vyrobok", "Výrobok")>
	Public Property Vyrobok As tKatalog
		Get
			Return _vyrobok
		End Get
		Set(value As tKatalog)
			SetPropertyValue(Of tKatalog)("Vyrobok", _vyrobok, value)
		End Set
	End Property

	''' <summary>
	''' The property is named OperaciaVN, but Persistent("Operacia") maps it to a column named
	''' Operacia. The alias expressions below refer to the property name OperaciaVN, while the table
	''' uses Operacia, so renaming either one affects different places.
	''' </summary>
	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Operacia", "Operácia VN"), Persistent("Operacia")>
	Public Property OperaciaVN As tVykonovaNorma
		Get
			Return _operaciaVN
		End Get
		Set(value As tVykonovaNorma)
			SetPropertyValue(Of tVykonovaNorma)("OperaciaVN", _operaciaVN, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "VyrobnaOperacia", "Výrobná operácia")>
	Public Property VyrobnaOperacia As tVyrobnaOperacia
		Get
			Return _vyrobnaOperacia
		End Get
		Set(value As tVyrobnaOperacia)
			SetPropertyValue(Of tVyrobnaOperacia)("VyrobnaOperacia", _vyrobnaOperacia, value)
		End Set
	End Property

	''' <summary>
	''' DisplayFormat F6 shows six decimal places wherever this value is formatted for display.
	''' </summary>
	<DisplayFormat("F6"), DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "NormoMinuty", "Normo minúty")>
	Public Property NormoMinuty As Decimal
		Get
			Return _normoMinuty
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("NormoMinuty", _normoMinuty, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Sadzba", "Sadzba")>
	Public Property Sadzba As Double
		Get
			Return _sadzba
		End Get
		Set(value As Double)
			SetPropertyValue(Of Double)("Sadzba", _sadzba, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPraca), "EcoSunDataRes", "KoeficientOperacie", "Koeficient operácie")>
	Public Property KoeficientOperacie As Decimal
		Get
			Return _koeficientOperacie
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("KoeficientOperacie", _koeficientOperacie, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPraca), "EcoSunDataRes", "NormoEura", "Normo eurá")>
	Public Property NormoEura As Decimal
		Get
			Return _normoEura
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("NormoEura", _normoEura, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "KusyDobre", "Kusy dobré")>
	Public Property KusyDobre As Decimal
		Get
			Return _kusyDobre
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("KusyDobre", _kusyDobre, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "KusyZle", "Kusy zlé")>
	Public Property KusyZle As Decimal
		Get
			Return _kusyZle
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("KusyZle", _kusyZle, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "KusyOpravene", "Kusy opravené")>
	Public Property KusyOpravene As Decimal
		Get
			Return _kusyOpravene
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("KusyOpravene", _kusyOpravene, value)
		End Set
	End Property

	''' <summary>
	''' This stored preparation time is not read by NormoMin, which uses the PripravnyCas of the
	''' linked OperaciaVN instead.
	''' </summary>
	<DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PripravnyCas", "Prípravný čas")>
	Public Property PripravnyCas As Decimal
		Get
			Return _pripravnyCas
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("PripravnyCas", _pripravnyCas, value)
		End Set
	End Property

	''' <summary>
	''' NormoMin reads the linked operation's JednotkovyCas, not this copy, so editing this value
	''' leaves the norm calculation unchanged.
	''' </summary>
	<DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "JednotkovyCas", "Jednotkový čas")>
	Public Property JednotkovyCas As Decimal
		Get
			Return _jednotkovyCas
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("JednotkovyCas", _jednotkovyCas, value)
		End Set
	End Property

	<DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PlanJednotkovyCas", "Plán.jednotkový čas")>
	Public Property PlanJednotkovyCas As Decimal
		Get
			Return _planJednotkovyCas
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("PlanJednotkovyCas", _planJednotkovyCas, value)
		End Set
	End Property

	<DXDisplayName(GetType(tVykonovaNorma), "EcoSunDataRes", "PlanPripravnyCas", "Plán.prípravný čas")>
	Public Property PlanPripravnyCas As Decimal
		Get
			Return _planPripravnyCas
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("PlanPripravnyCas", _planPripravnyCas, value)
		End Set
	End Property

	<ShowInGrid, DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "CasZaOperaciu", "Čas za operáciu")>
	Public Property CasZaOperaciu As Decimal
		Get
			Return _casZaOperaciu
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CasZaOperaciu", _casZaOperaciu, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "MnozstvoCasuE", "Množstvo času E")>
	Public Property MnozstvoCasuE As TimeSpan
		Get
			Return _mnozstvoCasuE
		End Get
		Set(value As TimeSpan)
			SetPropertyValue(Of TimeSpan)("MnozstvoCasuE", _mnozstvoCasuE, value)
		End Set
	End Property

	''' <summary>
	''' Zaznam is indexed and limited to 8 characters in the database column.
	''' </summary>
	<Indexed, Size(8), DXDisplayName(GetType(tPol), "EcoSunDataRes", "Zaznam", "Záznam"), GroupField("Doplnkové polia"), Nekopirovat()>
	Public Property Zaznam As String
		Get
			Return _zaznam
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Zaznam", _zaznam, value)
		End Set
	End Property

	<DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "DennikDoklad", "Denník doklad"), Nekopirovat()>
	Public Property DennikDoklad As tDennikDoklad
		Get
			Return _DennikDoklad
		End Get
		Set(value As tDennikDoklad)
			SetPropertyValue(Of tDennikDoklad)("DennikDoklad", _DennikDoklad, value)
		End Set
	End Property

	''' <summary>
	''' Cena is the base amount that CenaSpolu adds Rezia to.
	''' </summary>
	Public Property Cena As Decimal
		Get
			Return _cena
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("Cena", _cena, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanyDatum", "Plánovaný dátum")>
	Public Property PlanovanyDatum As Date
		Get
			Return _planovanyDatum
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("PlanovanyDatum", _planovanyDatum, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanaOperacia", "Plánovaná operácia")>
	Public Property PlanovanaOperacia As tVykonovaNorma
		Get
			Return _planovanaOperacia
		End Get
		Set(value As tVykonovaNorma)
			SetPropertyValue(Of tVykonovaNorma)("PlanovanaOperacia", _planovanaOperacia, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanyPracovnik", "Plánovaný pracovník")>
	Public Property PlanovanyPracovnik As tOsoba
		Get
			Return _planovanyPracovnik
		End Get
		Set(value As tOsoba)
			SetPropertyValue(Of tOsoba)("PlanovanyPracovnik", _planovanyPracovnik, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "PlanovanePoradie", "Plánované poradie")>
	Public Property PlanovanePoradie As Decimal
		Get
			Return _planovanePoradie
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("PlanovanePoradie", _planovanePoradie, value)
		End Set
	End Property

	Public Property CenaHusler As Decimal
		Get
			Return _cenaHusler
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CenaHusler", _cenaHusler, value)
		End Set
	End Property

	Public Property MinutyHusler As Decimal
		Get
			Return _minutyHusler
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("MinutyHusler", _minutyHusler, value)
		End Set
	End Property

	Public Property MnozstvoHusler As Decimal
		Get
			Return _mnozstvoHusler
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("MnozstvoHusler", _mnozstvoHusler, value)
		End Set
	End Property

	''' <summary>
	''' ReziaOPN and ReziaVR are summed by the Rezia alias and then flow into CenaSpolu.
	''' </summary>
	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "ReziaOPN", "Réžia OPN")>
	Public Property ReziaOPN As Decimal
		Get
			Return _reziaOPN
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ReziaOPN", _reziaOPN, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "ReziaVR", "Réžia VR")>
	Public Property ReziaVR As Decimal
		Get
			Return _reziaVR
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ReziaVR", _reziaVR, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Zakazka", "Zákazka")>
	Public Property Zakazka As tPripad
		Get
			Return _zakazka
		End Get
		Set(value As tPripad)
			SetPropertyValue(Of tPripad)("Zakazka", _zakazka, value)
		End Set
	End Property

	Public Property ZauctNNV As Boolean
		Get
			Return _zauctNNV
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ZauctNNV", _zauctNNV, value)
		End Set
	End Property

	Public Property ZauctUNV As Boolean
		Get
			Return _zauctUNV
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ZauctUNV", _zauctUNV, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "Typ", "Typ")>
	Public Property Typ As eTypUkolovehoListka
		Get
			Return _typ
		End Get
		Set(value As eTypUkolovehoListka)
			SetPropertyValue(Of eTypUkolovehoListka)("Typ", _typ, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "SerioveCislo", "Sériové číslo")>
	Public Property SerioveCislo As String
		Get
			Return _serioveCislo
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("SerioveCislo", _serioveCislo, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "CisloBoxu", "Číslo boxu")>
	Public Property CisloBoxu As String
		Get
			Return _cisloBoxu
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CisloBoxu", _cisloBoxu, value)
		End Set
	End Property

	<DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "CisloPanelu", "Číslo panelu")>
	Public Property CisloPanelu As String
		Get
			Return _cisloPanelu
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CisloPanelu", _cisloPanelu, value)
		End Set
	End Property

	''' <summary>
	''' SizeAttribute.Unlimited creates a column with no declared length, so long scanning notes are
	''' not cut to a fixed size.
	''' </summary>
	<Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tUkolovyListok), "EcoSunDataRes", "SkenovaniePoznamka", "Skenovanie poznámka")>
	Public Property SkenovaniePoznamka As String
		Get
			Return _skenovaniePoznamka
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("SkenovaniePoznamka", _skenovaniePoznamka, value)
		End Set
	End Property

#Region "stplce"
	''' <summary>
	''' Joins the order number and the operation's sequence number with a dash. For example,
	''' VyrobnyPrikaz.Cislo 1234 and OperaciaVN.PoradoveCislo 5 give "1234-5". The result depends on
	''' both references being set.
	''' </summary>
	<ShowInGrid()>
	<PersistentAlias("ToStr(VyrobnyPrikaz.Cislo)+'-'+ToStr(OperaciaVN.PoradoveCislo)")>
	Public ReadOnly Property VpOperacia As String
		Get
			Return CStr(EvaluateAlias("VpOperacia"))
		End Get
	End Property

	''' <summary>
	''' Kusy is the total of all pieces regardless of quality. For example, 10 good, 2 bad and 1
	''' repaired give 13.
	''' </summary>
	<ShowInGrid()>
	<PersistentAlias("KusyDobre + KusyZle + KusyOpravene")>
	Public ReadOnly Property Kusy As Decimal
		Get
			Return CDec(EvaluateAlias("Kusy"))
		End Get
	End Property

	''' <summary>
	''' Rezia sums both overhead amounts. For example, ReziaOPN 15 plus ReziaVR 5 gives 20.
	''' </summary>
	<PersistentAlias("ReziaOPN+ReziaVR")>
	Public ReadOnly Property Rezia As Decimal
		Get
			Return CDec(EvaluateAlias("Rezia"))
		End Get
	End Property

	''' <summary>
	''' CenaSpolu builds on the Rezia alias. With Cena 100 and Rezia 20, the result is 120.
	''' </summary>
	<PersistentAlias("Cena+Rezia")>
	Public ReadOnly Property CenaSpolu As Decimal
		Get
			Return CDec(EvaluateAlias("CenaSpolu"))
		End Get
	End Property

	''' <summary>
	''' Normative minutes per piece. It returns 0 when Kusy is 0, which avoids dividing by zero. It
	''' falls back to the operation's stored NormoMinuty when both of the operation's times are 0.
	''' Otherwise it spreads the preparation time over the pieces. The multiplier is PocetRezov when
	''' that is positive, else Kusy, and a missing KoeficientObsluhy counts as 1. For example,
	''' PripravnyCas 30, JednotkovyCas 2, no coefficient, PocetRezov 0 and Kusy 10 give (30 +
	''' 2*1*10)/10 = 5.
	''' </summary>
	<PersistentAlias("iif(Kusy=0,0,iif(OperaciaVN.PripravnyCas+OperaciaVN.JednotkovyCas=0, OperaciaVN.NormoMinuty, " &
					 "(OperaciaVN.PripravnyCas + OperaciaVN.JednotkovyCas * isnull(OperaciaVN.KoeficientObsluhy.Koeficient,1) * " &
					 "iif(OperaciaVN.PocetRezov>0,OperaciaVN.PocetRezov,Kusy)) / Kusy))")>
	Public ReadOnly Property NormoMin As Decimal
		Get
			Return CDec(EvaluateAlias("NormoMin"))
		End Get
	End Property

	''' <summary>
	''' NormoKusy passes the operation's KusyZaHod straight through. PlnenieNormy also uses it as
	''' one of its gating conditions.
	''' </summary>
	<PersistentAlias("OperaciaVN.KusyZaHod")>
	Public ReadOnly Property NormoKusy As Decimal
		Get
			Return CDec(EvaluateAlias("NormoKusy"))
		End Get
	End Property

	''' <summary>
	''' NormaCas repeats the piece sum instead of referring to Kusy, but yields the same total. With
	''' 10 pieces and NormoMin 5, it gives 50 normative minutes.
	''' </summary>
	<PersistentAlias("(KusyDobre + KusyZle + KusyOpravene)*NormoMin")>
	Public ReadOnly Property NormaCas As Decimal
		Get
			Return CDec(EvaluateAlias("NormaCas"))
		End Get
	End Property

	''' <summary>
	''' PlnenieNormy is the norm minutes per piece divided by a hundredth of the actual minutes per
	''' piece, which gives a percentage. For example, NormoMin 5, CasZaOperaciu 40 and 10 pieces
	''' give 40/10 = 4, then 4/100 = 0.04, and 5/0.04 = 125.
	''' </summary>
	<ShowInGrid()>
	<PersistentAlias("NormoMin/((CasZaOperaciu/(KusyDobre + KusyZle + KusyOpravene))/100)")>
	Public ReadOnly Property PlnenieNormy As Decimal
		Get
			' The alias is evaluated only when all three values are positive. Otherwise the getter
			' returns 0. This avoids division by zero, and it also gives 0 when the operation has
			' no KusyZaHod, even if NormoMin is nonzero.
			If NormoKusy > 0 AndAlso CasZaOperaciu > 0 AndAlso Kusy > 0 Then
				Return CDec(EvaluateAlias("PlnenieNormy"))
			End If
			Return 0
		End Get
	End Property

	''' <summary>
	''' MzdaE counts only good pieces. For example, NormoEura 0.5, KoeficientOperacie 1.2 and 10
	''' good pieces give 6, and bad or repaired pieces add nothing.
	''' </summary>
	<PersistentAlias("NormoEura * KoeficientOperacie * KusyDobre")>
	Public ReadOnly Property MzdaE As Decimal
		Get
			Return CDec(EvaluateAlias("MzdaE"))
		End Get
	End Property

#End Region

	''' <summary>
	''' LogString joins the number, the date in the current culture's short date format, and the
	''' serial number. A null SerioveCislo appears as an empty last part.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return $"{Cislo} / {Datum:d} / {SerioveCislo}"
		End Get
	End Property

End Class

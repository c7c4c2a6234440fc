' Holds one persistent record as a DevExpress XPO object tied to a Data.UnitOfWorkEcoSun session,
' linking a tKontrolnyVykaz and a tKontrolnyVykazRiadok with identifiers, a date, decimal amounts
' and flags. Every writable property reads its private backing field and writes through
' SetPropertyValue, which lets XPO track the change for saving and notify bound editors. The only
' computed members are CisloPreXML, which turns a missing CisloKV into an empty string, and
' LogString, which is always empty.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Položka KV DPH", "Položky KV DPH"), Aplikacia(eAplikaciaTyp.EcoSun_Rocna)>
Public Class tDphKvXml
	Inherits Data.XpoEcoSunRocna

	''' <summary>
	''' Shared members belong to the type rather than to a record, so XPO does not map them to
	''' columns. Nothing in this class reads or assigns EditForm or GridForm.
	''' </summary>
	<NonPersistent>
	Public Shared EditForm As Type
	<NonPersistent>
	Public Shared GridForm As Type

	''' <summary>
	''' These are object references: XPO saves each one as a key to the referenced record, and each
	''' may be Nothing.
	''' </summary>
	Private _kontrolnyVykaz As tKontrolnyVykaz
	Private _riadokKV As tKontrolnyVykazRiadok
	Private _rozdielovy As Boolean
	Private _riadok As String
	Private _ICDPH As String
	Private _CisloDokladu As Long
	Private _cisloKV As String
	Private _DatumVykaz As Date
	''' <summary>
	''' Amounts are Decimal, which keeps base-10 values such as 0.1 exact instead of rounding them
	''' the way Double would.
	''' </summary>
	Private _percento As Decimal
	Private _zakladVykaz As Decimal
	Private _dphVykaz As Decimal
	Private _dphVykazKV As Decimal
	Private _Dph As Decimal
	Private _sumaZaklad As Decimal
	Private _sumaDPH As Decimal
	Private _sumaZakladZnizena As Decimal
	Private _sumaDphZnizena As Decimal
	Private _sumaObratov As Decimal
	Private _MjKod As String
	Private _colnySadzobnikKod As String
	Private _vydaj_mj As Decimal
	Private _cisloPovodnejFA As String
	Private _oprava As String
	Private _ONP As Boolean

	''' <summary>
	''' An instance belongs to the Data.UnitOfWorkEcoSun passed here, and that session tracks the
	''' changes made to its properties.
	''' </summary>
	Public Sub New(session As Data.UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' The caption comes from the EcoSunDataRes resources, found through the type given first, and
	''' the last argument is used when no resource is found. In this class that type is sometimes
	''' tDokladPEVE, sometimes tDph and sometimes tDphSadzba.
	''' </summary>
	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "KontrolnyVykaz", "Kontrolný výkaz")>
	Public Property KontrolnyVykaz As tKontrolnyVykaz
		Get
			Return _kontrolnyVykaz
		End Get
		Set(value As tKontrolnyVykaz)
			' SetPropertyValue stores the value and raises a change notification only when the
			' value differs from the current field value, so assigning the same object again marks
			' nothing as changed.
			SetPropertyValue(Of tKontrolnyVykaz)("KontrolnyVykaz", _kontrolnyVykaz, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "RiadokKV", "Riadok KV")>
	Public Property RiadokKV As tKontrolnyVykazRiadok
		Get
			Return _riadokKV
		End Get
		Set(value As tKontrolnyVykazRiadok)
			SetPropertyValue(Of tKontrolnyVykazRiadok)("RiadokKV", _riadokKV, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "Rozdielovy", "Rozdielový")>
	Public Property Rozdielovy As Boolean
		Get
			Return _rozdielovy
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("Rozdielovy", _rozdielovy, value)
		End Set
	End Property

	''' <summary>
	''' Size(10) sets the database column to 10 characters. Riadok and Oprava carry no
	''' DXDisplayName.
	''' </summary>
	<Size(10)>
	Public Property Riadok As String
		Get
			Return _riadok
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Riadok", _riadok, value)
		End Set
	End Property

	<Size(18), ShowInGrid, DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ICDPH", "IČ DPH")>
	Public Property ICDPH As String
		Get
			Return _ICDPH
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ICDPH", _ICDPH, value)
		End Set
	End Property

	''' <summary>
	''' FilterLookup asks the DevExpress filter UI to offer a lookup of values for this property.
	''' The number is kept as a Long, not as text like CisloKV.
	''' </summary>
	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu"), DevExpress.Utils.Filtering.FilterLookup>
	Public Property CisloDokladu As Long
		Get
			Return _CisloDokladu
		End Get
		Set(value As Long)
			SetPropertyValue(Of Long)("CisloDokladu", _CisloDokladu, value)
		End Set
	End Property

	<Size(40), ShowInGrid, DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloKV", "Číslo KV")>
	Public Property CisloKV As String
		Get
			Return _cisloKV
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CisloKV", _cisloKV, value)
		End Set
	End Property

	''' <summary>
	''' This property has only a getter, so XPO does not store it; it is worked out from CisloKV on
	''' each read.
	''' </summary>
	Public ReadOnly Property CisloPreXML() As String
		Get
			' Both Nothing and "" give "", so callers never receive Nothing. For example, CisloKV
			' = Nothing returns "" and CisloKV = "K1" returns "K1".
			If String.IsNullOrEmpty(CisloKV) Then
				Return ""
			Else
				Return CisloKV
			End If
		End Get
	End Property

	''' <summary>
	''' It carries both XPO's DisplayName and DXDisplayName, so an editor that reads either
	''' attribute finds a caption.
	''' </summary>
	<DevExpress.Xpo.DisplayName("DátumVýkaz"), ShowInGrid, DXDisplayName(GetType(tDph), "EcoSunDataRes", "DatumVykaz", "Dátum")>
	Public Property DatumVykaz As Date
		Get
			Return _DatumVykaz
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("DatumVykaz", _DatumVykaz, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDphSadzba), "EcoSunDataRes", "Percento", "% DPH")>
	Public Property Percento As Decimal
		Get
			Return _percento
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("Percento", _percento, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "ZakladVykaz", "Základ")>
	Public Property ZakladVykaz As Decimal
		Get
			Return _zakladVykaz
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("ZakladVykaz", _zakladVykaz, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykaz", "DPH pre výkaz")>
	Public Property DphVykaz As Decimal
		Get
			Return _dphVykaz
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("DphVykaz", _dphVykaz, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "DphVykazKV", "DPH pre výkaz KV")>
	Public Property DphVykazKV As Decimal
		Get
			Return _dphVykazKV
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("DphVykazKV", _dphVykazKV, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "DPH", "DPH")>
	Public Property Dph As Decimal
		Get
			Return _Dph
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("Dph", _Dph, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SumaZaklad", "Suma základného základu")>
	Public Property SumaZaklad As Decimal
		Get
			Return _sumaZaklad
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaZaklad", _sumaZaklad, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SumaDph", "Suma základnej DPH")>
	Public Property SumaDph As Decimal
		Get
			Return _sumaDPH
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaDph", _sumaDPH, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SumaZakladZnizena", "Suma zníženého základu")>
	Public Property SumaZakladZnizena As Decimal
		Get
			Return _sumaZakladZnizena
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaZakladZnizena", _sumaZakladZnizena, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SumaDphZnizena", "Suma zníženej DPH")>
	Public Property SumaDphZnizena As Decimal
		Get
			Return _sumaDphZnizena
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaDphZnizena", _sumaDphZnizena, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "SumaObratov", "Suma obratov")>
	Public Property SumaObratov As Decimal
		Get
			Return _sumaObratov
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("SumaObratov", _sumaObratov, value)
		End Set
	End Property

	<Size(8), DXDisplayName(GetType(tDph), "EcoSunDataRes", "MJKod", "MJ")>
	Public Property MJKod As String
		Get
			Return _MjKod
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("MJKod", _MjKod, value)
		End Set
	End Property

	<Size(8), DXDisplayName(GetType(tDph), "EcoSunDataRes", "ColnySadzobnikKod", "Colný sadzobník")>
	Public Property ColnySadzobnikKod As String
		Get
			Return _colnySadzobnikKod
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ColnySadzobnikKod", _colnySadzobnikKod, value)
		End Set
	End Property

	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
	Public Property Vydaj_mj As Decimal
		Get
			Return _vydaj_mj
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("Vydaj_mj", _vydaj_mj, value)
		End Set
	End Property

	''' <summary>
	''' At 300 characters this is the widest string column in the class.
	''' </summary>
	<Size(300), DXDisplayName(GetType(tDph), "EcoSunDataRes", "CisloPovodnejFA", "Číslo pôvodnej FA")>
	Public Property CisloPovodnejFA As String
		Get
			Return _cisloPovodnejFA
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CisloPovodnejFA", _cisloPovodnejFA, value)
		End Set
	End Property

	<Size(10)>
	Public Property Oprava As String
		Get
			Return _oprava
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Oprava", _oprava, value)
		End Set
	End Property

	''' <summary>
	''' Boolean fields start as False on a new object, so ONP and Rozdielovy stay off until they are
	''' set.
	''' </summary>
	<DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ONP", "Oprava odpočítanej dane")>
	Public Property ONP As Boolean
		Get
			Return _ONP
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("ONP", _ONP, value)
		End Set
	End Property

#Region "Properties"
	''' <summary>
	''' Returns an empty string whatever the property values are.
	''' </summary>
	<DXDisplayName(GetType(tDph), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
	End Property
#End Region

End Class

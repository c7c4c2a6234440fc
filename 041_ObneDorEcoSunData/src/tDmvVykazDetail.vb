' Stores one per-vehicle row of a yearly vehicle-tax report as an XPO object, and recomputes all
' of its derived figures whenever the Vozidlo property is assigned. OnChanged drives the chain in
' a fixed order. It clips the tax-duty dates to the report period, derives the vehicle's age in
' months, maps ages to rate-change categories, and splits the period into part 1 and part 2 by
' months or days. It then lets NastavRocnuSadzbu fetch and adjust the annual rate, and finally
' prorates the amounts. Most figures come in part 1 and part 2 variants, plus Predd variants
' computed from the same period dates shifted one year forward. Vykaz must be assigned before
' Vozidlo, because the recalculation reads the report period without checking it.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The class is registered for both the Dmv and DmvDup application types; the two strings are the
''' singular and plural captions of the table.
''' </summary>
<Aplikacia(eAplikaciaTyp.Dmv), Aplikacia(eAplikaciaTyp.DmvDup), TypTabulky(TypTabulkyAttribute.Ciselnik.ZIADNA), NazovTabulky("Výkaz DzMV detail", "Výkazy DzMV detaily")>
Public Class tDmvVykazDetail
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' XPO objects live inside a session; this type requires the EcoSun unit of work, and the rate
    ''' lookups and year checks below read it through Uow.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Backing field of the parent report; its ObdobieOd and ObdobieDo bound every date calculation
    ''' in this class.
    ''' </summary>
    Private _Vykaz As tDmvVykaz

    ''' <summary>
    ''' The association name pairs this reference with the detail collection on tDmvVykaz, so XPO
    ''' keeps both sides consistent.
    ''' </summary>
    <Association("DmvVykaz-Detaily")> <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "Vykaz", "Výkaz")>
    Public Property Vykaz() As tDmvVykaz
        Get
            Return _Vykaz
        End Get
        Set(ByVal value As tDmvVykaz)
            ' This raises OnChanged with "Vykaz", which OnChanged ignores; changing the report
            ' alone does not refresh any computed figure until Vozidlo is assigned again.
            SetPropertyValue(Of tDmvVykaz)("Vykaz", _Vykaz, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The row contributes nothing to the log text.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Stays at the Date default (Nothing) unless OnChanged finds the vehicle's tax-duty start
    ''' after the period start; the proration then treats Nothing as "from period start".
    ''' </summary>
    Private _datumVznikuDanovejPovinnosti As Date

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "DatumVznikuDanovejPovinnosti", "02.Vznik DP")>
    Public Property DatumVznikuDanovejPovinnosti As DateTime
        Get
            Return _datumVznikuDanovejPovinnosti
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumVznikuDanovejPovinnosti", _datumVznikuDanovejPovinnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Stays at the Date default unless the vehicle's tax-duty end falls before the period end; the
    ''' proration treats Nothing as "until period end", and a set value also zeroes the Predd total
    ''' for paragraph-3 type A taxpayers.
    ''' </summary>
    Private _datumZanikuDanovejPovinnosti As Date

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "DatumZanikuDanovejPovinnosti", "03.Zánik DP")>
    Public Property DatumZanikuDanovejPovinnosti As DateTime
        Get
            Return _datumZanikuDanovejPovinnosti
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("DatumZanikuDanovejPovinnosti", _datumZanikuDanovejPovinnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Vehicle age in months at the period start, from VekVozidlaVmesiacoch; it is 0 when first
    ''' registration is not before that day.
    ''' </summary>
    Private _vekVozidlaZaciatok As Int64

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VekVozidlaZaciatok", "00.Vek k 1.1.")>
    Public Property VekVozidlaZaciatok As Int64
        Get
            Return _vekVozidlaZaciatok
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue(Of Int64)("VekVozidlaZaciatok", _vekVozidlaZaciatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Age in months at the vehicle's tax-duty end when one is set, otherwise at the period end;
    ''' together with VekVozidlaZaciatok it decides whether the period spans two age bands.
    ''' </summary>
    Private _vekVozidlaKoniec As Int64

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VekVozidlaKoniec", "00.Vek k 31.12.")>
    Public Property VekVozidlaKoniec As Int64
        Get
            Return _vekVozidlaKoniec
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue(Of Int64)("VekVozidlaKoniec", _vekVozidlaKoniec, value)
        End Set
    End Property

    ''' <summary>
    ''' Age at the period start shifted one year forward, used for all Predd categories and month
    ''' counts.
    ''' </summary>
    Private _vekVozidlaZaciatokPredd As Int64

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VekVozidlaZaciatokPredd", "PPD Vek na začiatku")>
    Public Property VekVozidlaZaciatokPredd As Int64
        Get
            Return _vekVozidlaZaciatokPredd
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue(Of Int64)("VekVozidlaZaciatokPredd", _vekVozidlaZaciatokPredd, value)
        End Set
    End Property

    ''' <summary>
    ''' Age at the shifted period end. OnChanged assigns it and then, in the next step, sets it to
    ''' the same value as VekVozidlaZaciatokPredd.
    ''' </summary>
    Private _vekVozidlaKoniecPredd As Int64

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VekVozidlaKoniecPredd", "PPD Vek na konci")>
    Public Property VekVozidlaKoniecPredd As Int64
        Get
            Return _vekVozidlaKoniecPredd
        End Get
        Set(ByVal value As Int64)
            SetPropertyValue(Of Int64)("VekVozidlaKoniecPredd", _vekVozidlaKoniecPredd, value)
        End Set
    End Property

    ''' <summary>
    ''' Signed integer percentage behind PercentoPreKategoriu1, from percentoZmeny or
    ''' percentoZmeny25. It is set only when a rate row was found, so otherwise it keeps its
    ''' previous value.
    ''' </summary>
    Private _percentoCislo1 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoCislo1", "13.S1: %")>
    Public Property PercentoCislo1 As Integer
        Get
            Return _percentoCislo1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PercentoCislo1", _percentoCislo1, value)
        End Set
    End Property

    ''' <summary>
    ''' Signed percentage for part 2; when part 2 is Žiadna, the lookup has no matching case and
    ''' yields 0.
    ''' </summary>
    Private _percentoCislo2 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoCislo2", "13.S2: %")>
    Public Property PercentoCislo2 As Integer
        Get
            Return _percentoCislo2
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PercentoCislo2", _percentoCislo2, value)
        End Set
    End Property

    ''' <summary>
    ''' The recalculation never sets this; DajSadzbu25 and DajSadzbuDo24 read the vehicle's own
    ''' DmvOslobodeneCelyRok flag instead.
    ''' </summary>
    Private _oslobodeneCelyRok As Boolean

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "OslobodeneCelyRok", "11.Oslobodené celý rok")>
    Public Property OslobodeneCelyRok As Boolean
        Get
            Return _oslobodeneCelyRok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("OslobodeneCelyRok", _oslobodeneCelyRok, value)
        End Set
    End Property

    ''' <summary>
    ''' Assigning a vehicle is the only trigger for the full recalculation in OnChanged; the
    ''' vehicle's registration, tax-duty dates, category and drive flags feed every derived field.
    ''' </summary>
    Private _vozidlo As tMotoroveVozidlo

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "Vozidlo", "00.Vozidlo")>
    Public Property Vozidlo As tMotoroveVozidlo
        Get
            Return _vozidlo
        End Get
        Set(ByVal value As tMotoroveVozidlo)
            SetPropertyValue(Of tMotoroveVozidlo)("Vozidlo", _vozidlo, value)
        End Set
    End Property

    ''' <summary>
    ''' Rate-table row for the report year. For periods from 2025 on, NastavRocnuSadzbu replaces it
    ''' on every recalculation with the DajSadzbu25 result, which can be Nothing when no row
    ''' matches; in that case the adjusted rates become 0.
    ''' </summary>
    Private _rocnaSadzbaDane As tDmvSadzba

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzbaDane", "12.Sadzba základná")>
    Public Property RocnaSadzbaDane As tDmvSadzba
        Get
            Return _rocnaSadzbaDane
        End Get
        Set(ByVal value As tDmvSadzba)
            SetPropertyValue(Of tDmvSadzba)("RocnaSadzbaDane", _rocnaSadzbaDane, value)
        End Set
    End Property

    ''' <summary>
    ''' Rate row for the Predd figures. For periods from 2025 on it is fetched by the same
    ''' DajSadzbu25 lookup as RocnaSadzbaDane; when it is Nothing, both Predd adjusted rates are 0.
    ''' </summary>
    Private _rocnaSadzbaDanePredd As tDmvSadzba

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzbaDanePredd", "12.Sadzba preddavku")>
    Public Property RocnaSadzbaDanePredd As tDmvSadzba
        Get
            Return _rocnaSadzbaDanePredd
        End Get
        Set(ByVal value As tDmvSadzba)
            SetPropertyValue(Of tDmvSadzba)("RocnaSadzbaDanePredd", _rocnaSadzbaDanePredd, value)
        End Set
    End Property

    ''' <summary>
    ''' Category for part 1. For periods from 2025 on, this field holds an
    ''' eDmvZmenaSadzbyPreKategoriu25 value cast into this enum type, so readers must cast it back,
    ''' as NastavRocnuSadzbu does, before mapping it to a percentage.
    ''' </summary>
    Private _percentoPreKategoriu1 As eDmvZmenaSadzbyPreKategoriu

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu1", "13.S1: %")>
    Public Property PercentoPreKategoriu1 As eDmvZmenaSadzbyPreKategoriu
        Get
            Return _percentoPreKategoriu1
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu)("PercentoPreKategoriu1", _percentoPreKategoriu1, value)
        End Set
    End Property

    ''' <summary>
    ''' Category for part 2. It is forced to Žiadna when it equals part 1, which marks a period
    ''' without a band change and lets OnChanged take the flat 12-month path.
    ''' </summary>
    Private _percentoPreKategoriu2 As eDmvZmenaSadzbyPreKategoriu

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu2", "13.S2: %")>
    Public Property PercentoPreKategoriu2 As eDmvZmenaSadzbyPreKategoriu
        Get
            Return _percentoPreKategoriu2
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu)("PercentoPreKategoriu2", _percentoPreKategoriu2, value)
        End Set
    End Property

    ''' <summary>
    ''' Predd category in the older enum, filled and used only for periods starting before 2024.
    ''' </summary>
    Private _percentoPreKategoriu1Predd As eDmvZmenaSadzbyPreKategoriu

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu1Predd", "PPD S1: %")>
    Public Property PercentoPreKategoriu1Predd As eDmvZmenaSadzbyPreKategoriu
        Get
            Return _percentoPreKategoriu1Predd
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu)("PercentoPreKategoriu1Predd", _percentoPreKategoriu1Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Predd category for part 2 in the older enum, taken from the shifted end age; used only
    ''' before 2024.
    ''' </summary>
    Private _percentoPreKategoriu2Predd As eDmvZmenaSadzbyPreKategoriu

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu2Predd", "PPD S2: %")>
    Public Property PercentoPreKategoriu2Predd As eDmvZmenaSadzbyPreKategoriu
        Get
            Return _percentoPreKategoriu2Predd
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu)("PercentoPreKategoriu2Predd", _percentoPreKategoriu2Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Predd category in the 2025 enum, filled and used for periods starting in 2024 or later.
    ''' </summary>
    Private _percentoPreKategoriu1Predd25 As eDmvZmenaSadzbyPreKategoriu25

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu1Predd25", "PPD S1 2025: %")>
    Public Property PercentoPreKategoriu1Predd25 As eDmvZmenaSadzbyPreKategoriu25
        Get
            Return _percentoPreKategoriu1Predd25
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu25)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu25)("PercentoPreKategoriu1Predd25", _percentoPreKategoriu1Predd25, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed from the same shifted start age as part 1, so for such periods it always matches
    ''' PercentoPreKategoriu1Predd25.
    ''' </summary>
    Private _percentoPreKategoriu2Predd25 As eDmvZmenaSadzbyPreKategoriu25

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PercentoPreKategoriu2Predd25", "PPD S2 2025: %")>
    Public Property PercentoPreKategoriu2Predd25 As eDmvZmenaSadzbyPreKategoriu25
        Get
            Return _percentoPreKategoriu2Predd25
        End Get
        Set(ByVal value As eDmvZmenaSadzbyPreKategoriu25)
            SetPropertyValue(Of eDmvZmenaSadzbyPreKategoriu25)("PercentoPreKategoriu2Predd25", _percentoPreKategoriu2Predd25, value)
        End Set
    End Property

    ''' <summary>
    ''' Annual rate after the age percentage: SadzbaZakladna × (100 + percent) / 100. For example, a
    ''' base of 200 with +20 gives 240, and with −25 gives 150.
    ''' </summary>
    Private _rocnaSadzaUpravenaPercentom1 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaUpravenaPercentom1", "14.S1: Sadzba %")>
    Public Property RocnaSadzaUpravenaPercentom1 As Decimal
        Get
            Return _rocnaSadzaUpravenaPercentom1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaUpravenaPercentom1", _rocnaSadzaUpravenaPercentom1, value)
        End Set
    End Property

    ''' <summary>
    ''' Part-2 counterpart of the adjusted rate; it is reset to 0 at the end of OnChanged when part
    ''' 2 has neither months nor days.
    ''' </summary>
    Private _rocnaSadzaUpravenaPercentom2 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaUpravenaPercentom2", "14.S2: Sadzba %")>
    Public Property RocnaSadzaUpravenaPercentom2 As Decimal
        Get
            Return _rocnaSadzaUpravenaPercentom2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaUpravenaPercentom2", _rocnaSadzaUpravenaPercentom2, value)
        End Set
    End Property

    ''' <summary>
    ''' Predd annual rate after the percentage, rounded to 2 places, then possibly halved for an
    ''' alternative drive and halved again for combined transport.
    ''' </summary>
    Private _rocnaSadzbaUpravena1Predd As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzbaUpravena1Predd", "PPD S1: Sadza %")>
    Public Property RocnaSadzbaUpravena1Predd As Decimal
        Get
            Return _rocnaSadzbaUpravena1Predd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzbaUpravena1Predd", _rocnaSadzbaUpravena1Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Part-2 Predd rate, built the same way from the part-2 Predd category.
    ''' </summary>
    Private _rocnaSadzbaUpravena2Predd As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzbaUpravena2Predd", "PPD S2: Sadzba %")>
    Public Property RocnaSadzbaUpravena2Predd As Decimal
        Get
            Return _rocnaSadzbaUpravena2Predd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzbaUpravena2Predd", _rocnaSadzbaUpravena2Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Rate after the drive reduction: half of the percentage-adjusted rate for hybrid, gas or
    ''' hydrogen vehicles outside categories M2, M3 and N1 to N3; otherwise a plain copy.
    ''' </summary>
    Private _rocnaSadzaUpravenaPohon1 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaUpravenaPohon1", "16.S1: Sadzba pohon")>
    Public Property RocnaSadzaUpravenaPohon1 As Decimal
        Get
            Return _rocnaSadzaUpravenaPohon1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaUpravenaPohon1", _rocnaSadzaUpravenaPohon1, value)
        End Set
    End Property

    ''' <summary>
    ''' Part-2 drive-adjusted rate, reset to 0 with the other part-2 rates when part 2 is unused.
    ''' </summary>
    Private _rocnaSadzaUpravenaPohon2 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaUpravenaPohon2", "16.S2: Sadzba pohon")>
    Public Property RocnaSadzaUpravenaPohon2 As Decimal
        Get
            Return _rocnaSadzaUpravenaPohon2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaUpravenaPohon2", _rocnaSadzaUpravenaPohon2, value)
        End Set
    End Property

    ''' <summary>
    ''' Final annual rate for part 1 after the combined-transport halving; this is the value that
    ''' monthly and daily proration divides.
    ''' </summary>
    Private _rocnaSadzaKombinovanaDoprava1 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaKombinovanaDoprava1", "18.S1: Sadzba kombi")>
    Public Property RocnaSadzaKombinovanaDoprava1 As Decimal
        Get
            Return _rocnaSadzaKombinovanaDoprava1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaKombinovanaDoprava1", _rocnaSadzaKombinovanaDoprava1, value)
        End Set
    End Property

    ''' <summary>
    ''' Final part-2 annual rate; it is prorated only when part 2 has months or days.
    ''' </summary>
    Private _rocnaSadzaKombinovanaDoprava2 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "RocnaSadzaKombinovanaDoprava2", "18.S2: Sadzba kombi")>
    Public Property RocnaSadzaKombinovanaDoprava2 As Decimal
        Get
            Return _rocnaSadzaKombinovanaDoprava2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("RocnaSadzaKombinovanaDoprava2", _rocnaSadzaKombinovanaDoprava2, value)
        End Set
    End Property

    ''' <summary>
    ''' Months of part 1 in the period. A value of 12 takes the full-year path in the proration, and
    ''' the value is forced to 0 when the day-based count in PouzitieVozidlaDni1 applies.
    ''' </summary>
    Private _pouzitieVozidlaMesiace1 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaMesiace1", "19.a S1: Mesiace")>
    Public Property PouzitieVozidlaMesiace1 As Integer
        Get
            Return _pouzitieVozidlaMesiace1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaMesiace1", _pouzitieVozidlaMesiace1, value)
        End Set
    End Property

    ''' <summary>
    ''' Months of part 2; a value of 0 together with 0 days clears all part-2 rates and the part-2
    ''' tax.
    ''' </summary>
    Private _pouzitieVozidlaMesiace2 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaMesiace2", "19.a S2: Mesiace")>
    Public Property PouzitieVozidlaMesiace2 As Integer
        Get
            Return _pouzitieVozidlaMesiace2
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaMesiace2", _pouzitieVozidlaMesiace2, value)
        End Set
    End Property

    ''' <summary>
    ''' Months for the Predd part 1; 12 means the whole shifted year.
    ''' </summary>
    Private _pouzitieVozidlaMesiace1Predd As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaMesiace1Predd", "PPD S1: Mesiace")>
    Public Property PouzitieVozidlaMesiace1Predd As Integer
        Get
            Return _pouzitieVozidlaMesiace1Predd
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaMesiace1Predd", _pouzitieVozidlaMesiace1Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Months for the Predd part 2.
    ''' </summary>
    Private _pouzitieVozidlaMesiace2Predd As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaMesiace2Predd", "PPD S2: Mesiace")>
    Public Property PouzitieVozidlaMesiace2Predd As Integer
        Get
            Return _pouzitieVozidlaMesiace2Predd
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaMesiace2Predd", _pouzitieVozidlaMesiace2Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Days of part 1. PouzitieVozidlaMesiac1 and its _25 variant set this as a side effect when
    ''' the vehicle has usage records; OnChanged then prorates by days instead of months.
    ''' </summary>
    Private _pouzitieVozidlaDni1 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaDni1", "19.b S1: Dni")>
    Public Property PouzitieVozidlaDni1 As Integer
        Get
            Return _pouzitieVozidlaDni1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaDni1", _pouzitieVozidlaDni1, value)
        End Set
    End Property

    ''' <summary>
    ''' Days of part 2, filled the same way by the part-2 month helpers.
    ''' </summary>
    Private _pouzitieVozidlaDni2 As Integer

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PouzitieVozidlaDni2", "19.b S2: Dni")>
    Public Property PouzitieVozidlaDni2 As Integer
        Get
            Return _pouzitieVozidlaDni2
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PouzitieVozidlaDni2", _pouzitieVozidlaDni2, value)
        End Set
    End Property

    ''' <summary>
    ''' Part-1 tax, prorated from RocnaSadzaKombinovanaDoprava1 either by months, through an integer
    ''' count of cents, or by days.
    ''' </summary>
    Private _pomernaCastDane1 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PomernaCastDane1", "20.S1: Daň pomerná")>
    Public Property PomernaCastDane1 As Decimal
        Get
            Return _pomernaCastDane1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PomernaCastDane1", _pomernaCastDane1, value)
        End Set
    End Property

    ''' <summary>
    ''' Part-2 tax, prorated by months or days; it is not recomputed when part 2 has neither.
    ''' </summary>
    Private _pomernaCastDane2 As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PomernaCastDane2", "20.S2: Daň pomerná")>
    Public Property PomernaCastDane2 As Decimal
        Get
            Return _pomernaCastDane2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PomernaCastDane2", _pomernaCastDane2, value)
        End Set
    End Property

    ''' <summary>
    ''' Predd part-1 tax: the full Predd rate for 12 months, otherwise the rate divided by 12 times
    ''' the months, rounded to 2 places.
    ''' </summary>
    Private _pomernaCastDane1Predd As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PomernaCastDane1Predd", "PPD S1: Daň pomerná")>
    Public Property PomernaCastDane1Predd As Decimal
        Get
            Return _pomernaCastDane1Predd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PomernaCastDane1Predd", _pomernaCastDane1Predd, value)
        End Set
    End Property

    Private _pomernaCastDane2Predd As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "PomernaCastDane2Predd", "PPD S2: Daň pomerná")>
    Public Property PomernaCastDane2Predd As Decimal
        Get
            Return _pomernaCastDane2Predd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PomernaCastDane2Predd", _pomernaCastDane2Predd, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the part-1 and part-2 prorated taxes, taken before the final part-2 reset in
    ''' OnChanged.
    ''' </summary>
    Private _vyslednaDanZaVozidlo As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VyslednaDanZaVozidlo", "21. Daň výsledná")>
    Public Property VyslednaDanZaVozidlo As Decimal
        Get
            Return _vyslednaDanZaVozidlo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VyslednaDanZaVozidlo", _vyslednaDanZaVozidlo, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of the two Predd parts; forced to 0 when a tax-duty end date is set and the vehicle's
    ''' DmvDanovnikPar3 is A.
    ''' </summary>
    Private _vyslednaDanZaVozidloPredd As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "VyslednaDanZaVozidloPredd", "PPD Daň výsledná")>
    Public Property VyslednaDanZaVozidloPredd As Decimal
        Get
            Return _vyslednaDanZaVozidloPredd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("VyslednaDanZaVozidloPredd", _vyslednaDanZaVozidloPredd, value)
        End Set
    End Property

    ''' <summary>
    ''' The recalculation does not touch this field or the two that follow; they keep whatever value
    ''' was stored.
    ''' </summary>
    Private _dodatocneDPdanPredosla As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "DodatocneDPdanPredosla", "22. DDP daň predošlá")>
    Public Property DodatocneDPdanPredosla As Decimal
        Get
            Return _dodatocneDPdanPredosla
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DodatocneDPdanPredosla", _dodatocneDPdanPredosla, value)
        End Set
    End Property

    Private _dodatocneDPdanDodatocna As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "DodatocneDPdanDodatocna", "23. DDP daň dodatočná")>
    Public Property DodatocneDPdanDodatocna As Decimal
        Get
            Return _dodatocneDPdanDodatocna
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DodatocneDPdanDodatocna", _dodatocneDPdanDodatocna, value)
        End Set
    End Property

    Private _dodatocneDPdanNaUhradu As Decimal

    <DXDisplayName(GetType(tDmvVykazDetail), "EcoSunDataRes", "DodatocneDPdanNaUhradu", "25. DDP daň +/-")>
    Public Property DodatocneDPdanNaUhradu As Decimal
        Get
            Return _dodatocneDPdanNaUhradu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DodatocneDPdanNaUhradu", _dodatocneDPdanNaUhradu, value)
        End Set
    End Property

    ''' <summary>
    ''' One usage interval already clipped to the report period by PridajVyuzitieVozidla, so both
    ''' bounds lie inside the period.
    ''' </summary>
    Private Class DmvVyuzitieInterval
        Public DatumOd As Date
        Public DatumDo As Date

    End Class


    ''' <summary>
    ''' Cached usage list for non-calendar years. It is valid only while the three key fields below
    ''' still match the current vehicle and period.
    ''' </summary>
    Private _vyuzitieVozidlaZaVykaz As List(Of DmvVyuzitieInterval)
    ''' <summary>
    ''' Cache key: the vehicle's Oid when the list was built.
    ''' </summary>
    Private _vyuzitieVozidlaOid As Guid
    ''' <summary>
    ''' Cache key: the period start when the list was built.
    ''' </summary>
    Private _vyuzitieObdobieOd As Date
    ''' <summary>
    ''' Cache key: the period end when the list was built.
    ''' </summary>
    Private _vyuzitieObdobieDo As Date

    ''' <summary>
    ''' Collects the vehicle's usage intervals from every application year the report period
    ''' overlaps. It returns the cached list while the vehicle and period are unchanged, so repeated
    ''' calls from the part-1 and part-2 helpers in one recalculation open the year databases only
    ''' once.
    ''' </summary>
    Private Function DajVyuzitieVozidlaZaVykaz() As List(Of DmvVyuzitieInterval)

        Dim vysledok = New List(Of DmvVyuzitieInterval)

        ' Returns a new empty list without caching it when the vehicle or report is missing or the
        ' period start is the Date default, so callers see Count 0 and keep their month-based
        ' result.
        If Vozidlo Is Nothing OrElse Vykaz Is Nothing OrElse Vykaz.ObdobieOd = Nothing Then Return vysledok
        ' A period without an end date also yields an empty, uncached list.
        If Vykaz.ObdobieDo = Nothing Then Return vysledok

        ' All three keys must match; a different vehicle or a moved period bound forces a fresh
        ' read.
        If _vyuzitieVozidlaZaVykaz IsNot Nothing AndAlso
            _vyuzitieVozidlaOid = Vozidlo.Oid AndAlso
            _vyuzitieObdobieOd = Vykaz.ObdobieOd AndAlso
            _vyuzitieObdobieDo = Vykaz.ObdobieDo Then
            Return _vyuzitieVozidlaZaVykaz
        End If

        ' RokyPretinajuceRozsah yields the application years intersecting the period, so a period
        ' spanning two years reads both.
        For Each appRok In Uow.AplikaciaData.ROTDict.RokyPretinajuceRozsah(Vykaz.ObdobieOd, Vykaz.ObdobieDo)
            ' The current application year is read through the existing session; other years need
            ' their own unit of work.
            If appRok.Rok = Uow.AplikaciaData.ROT.AppRok.Rok Then
                PridajVyuzitieVozidla(vysledok, Uow)
            Else
                ' Opens a unit of work for that year's data; Using disposes it as soon as its rows
                ' have been copied into plain interval objects, so nothing in the result holds on
                ' to that session.
                Using uowRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, appRok.Rok,
                                                                      Uow.AplikaciaData.ROT.Aplikacia, "1")
                    PridajVyuzitieVozidla(vysledok, uowRok)
                End Using
            End If
        Next

        ' The cache is stored only after every year has been read, so a failure partway through
        ' leaves the previous cache untouched.
        _vyuzitieVozidlaZaVykaz = vysledok
        _vyuzitieVozidlaOid = Vozidlo.Oid
        _vyuzitieObdobieOd = Vykaz.ObdobieOd
        _vyuzitieObdobieDo = Vykaz.ObdobieDo

        Return vysledok
    End Function

    ''' <summary>
    ''' Appends the vehicle's usage rows from one year's session to vysledok, each clipped to the
    ''' report period.
    ''' </summary>
    Private Sub PridajVyuzitieVozidla(vysledok As List(Of DmvVyuzitieInterval), uowRok As UnitOfWorkEcoSun)

        ' The criterion is an overlap test: a row qualifies when it starts on or before the period
        ' end and ends on or after the period start. NameOf supplies only the text "Vozidlo",
        ' which is evaluated as a property path on tDmvVyuzitieVozidla.
        Dim co = CriteriaOperator.Parse(
            $"{NameOf(tDmvVykazDetail.Vozidlo)}.Oid = ? And {NameOf(tDmvVyuzitieVozidla.DatumOd)} <= ? And {NameOf(tDmvVyuzitieVozidla.DatumDo)} >= ?",
            Vozidlo.Oid, Vykaz.ObdobieDo, Vykaz.ObdobieOd)

        Dim xpc = New XPCollectionSun(Of tDmvVyuzitieVozidla)(uowRok, co)

        For Each item In xpc

            ' Clipping example: a row running from month 11 of the year before to month 3, against
            ' a January–December period, is stored as January 1 to the row's end in month 3.
            Dim obdod = If(item.DatumOd < Vykaz.ObdobieOd, Vykaz.ObdobieOd, item.DatumOd)
            Dim obddo = If(item.DatumDo > Vykaz.ObdobieDo, Vykaz.ObdobieDo, item.DatumDo)

            vysledok.Add(New DmvVyuzitieInterval() With {
                .DatumOd = obdod,
                .DatumDo = obddo
            })

        Next

    End Sub


    ''' <summary>
    ''' Months of part 1 in the period dat_1..dat_3, given the ages at both ends. When the ages fall
    ''' in the same 36-month band, part 1 gets all the months. When they cross into the next band,
    ''' part 1 gets only the months before the month of datEV, provided datEV lies inside the
    ''' period. If the vehicle has usage records, the result is then replaced by a day count.
    ''' </summary>
    Private Function PouzitieVozidlaMesiac1(dat_1 As DateTime, datEV As DateTime, dat_3 As DateTime, VekZaciatok As Integer, VekKoniec As Integer) As Integer

        Dim pocetMesiacov As Integer

        ' ak je vozidlo len v 1.casti suboru alebo oba dve
        If VekKoniec >= 1 And VekKoniec <= 36 Then
            ' The age ends in the first band, so the whole span is part 1. For example, dat_1 in
            ' month 1 and dat_3 in month 12 give 12 − 1 + 1 = 12.
            pocetMesiacov = dat_3.Month - dat_1.Month + 1
        Else
            ' ak vek vozidla zacina v 1. casti
            If VekZaciatok >= 1 And VekZaciatok <= 36 And VekKoniec >= 37 And VekKoniec <= 72 Then
                ' ak vozidlo je stale v evidencii
                If datEV <= dat_3 Then
                    ' Months strictly before the month of datEV. With dat_1 in month 1 and datEV
                    ' in month 7, this gives 6, and part 2 receives the remaining 6.
                    pocetMesiacov = datEV.Month - dat_1.Month
                Else
                    ' datEV falls after the period end, so no split happens inside the period and
                    ' part 1 keeps every month.
                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                End If
            Else
                ' ak vek vozidla zacina v 2. casti a zaroven aj vo 2. casti
                If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 37 And VekKoniec <= 72 Then
                    ' Start and end ages are both in the second band, so part 1 covers every
                    ' month.
                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                Else
                    ' ak vek vozidla zacina 2. cast a konci 3. casti
                    If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 73 And VekKoniec <= 108 Then
                        ' ak vozidlo je stale v evidencii
                        If datEV <= dat_3 Then
                            ' Same split as the first band crossing: months before the month of
                            ' datEV.
                            pocetMesiacov = datEV.Month - dat_1.Month
                        Else
                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                        End If
                    Else
                        ' ak je vek vozidla od 3. do 3.
                        If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 73 And VekKoniec <= 108 Then
                            ' Both ages in the third band; all months go to part 1.
                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                        Else
                            ' ak vek vozidla zacina 3. cast a konci 4. casti
                            If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                ' ak vozidlo je stale v evidencii
                                If datEV <= dat_3 Then
                                    ' Crossing from the third band into the fourth; part 1 ends
                                    ' before the month of datEV.
                                    pocetMesiacov = datEV.Month - dat_1.Month
                                Else
                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                End If
                            Else
                                ' ak je vek vozidla od 4. do 4.
                                If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                    ' Both ages in the fourth band; all months go to part 1.
                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                Else
                                    ' ak vek vozidla zacina 4. cast a konci 5. casti
                                    If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 145 And VekKoniec <= 156 Then
                                        ' ak vozidlo je stale v evidencii
                                        If datEV <= dat_3 Then
                                            ' Crossing from the fourth band into the fifth, which
                                            ' ends at 156 in this version.
                                            pocetMesiacov = datEV.Month - dat_1.Month
                                        Else
                                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                        End If
                                    Else
                                        ' ak je vek vozidla od 5. do 5.
                                        If VekZaciatok >= 145 And VekZaciatok <= 156 And VekKoniec >= 145 And VekKoniec <= 156 Then
                                            ' Both ages in the 145–156 band; all months go to part
                                            ' 1.
                                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                        Else
                                            ' ak vek vozidla zacina 5. cast a konci 6. casti
                                            If VekZaciatok >= 145 And VekZaciatok <= 156 And VekKoniec >= 157 Then
                                                ' ak vozidlo je stale v evidencii
                                                If datEV <= dat_3 Then
                                                    ' Crossing from the 145–156 band into 157 or more,
                                                    ' with no upper limit.
                                                    pocetMesiacov = datEV.Month - dat_1.Month
                                                Else
                                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                                End If
                                            Else
                                                If VekZaciatok >= 157 Then
                                                    ' A start age of 157 or more is the last band, so
                                                    ' all months go to part 1.
                                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                                Else
                                                    ' Any pair of ages matching none of the tested
                                                    ' combinations, for example a start age of 0 with an
                                                    ' end age above 36, yields 0 months.
                                                    pocetMesiacov = 0
                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If
        End If

        ' The day count applies only when both dates lie in the report's own years. Predd calls
        ' pass dates shifted one year forward, so this block is skipped for them and their month
        ' count stands.
        If dat_1.Year = Vykaz.ObdobieOd.Year And dat_3.Year = Vykaz.ObdobieDo.Year Then

            ' Calendar-year applications read the vehicle's own Vyuzitie collection; others use
            ' the intervals gathered across year databases by DajVyuzitieVozidlaZaVykaz.
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                ' Count converts to Boolean, so any nonzero number of usage records switches to
                ' day counting.
                If Vozidlo.Vyuzitie.Count Then

                    ' Boundary day between the parts: the first day of the first-registration
                    ' month in the report's end year. Days before it belong to part 1.
                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv As tDmvVyuzitieVozidla In Vozidlo.Vyuzitie

                        ' An interval ending before the boundary counts fully. For example, days
                        ' of year 50 to 60 give 60 − 50 + 1 = 11.
                        If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo < najskorsiDenVAk Then
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            ' An interval straddling the boundary counts only up to the day before
                            ' it. With the boundary on day 121 and the interval starting on day
                            ' 100, that gives 121 − 100 = 21, which are days 100 to 120.
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                PocetDni += najskorsiDenVAk.DayOfYear - uziv.DatumOd.DayOfYear
                            End If
                        End If

                    Next

                    ' Writing the days makes OnChanged prorate part 1 by days; the month count
                    ' returned is 0, so the month-based branch there is skipped.
                    PouzitieVozidlaDni1 = PocetDni
                    pocetMesiacov = 0

                End If

            Else

                ' Non-calendar year: the intervals come from the cached multi-year list and are
                ' already clipped to the period.
                Dim uzivRok = DajVyuzitieVozidlaZaVykaz()

                If uzivRok.Count Then

                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv In uzivRok

                        ' Same rule as the calendar branch: a whole interval before the boundary
                        ' counts fully.
                        If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo < najskorsiDenVAk Then
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            ' A straddling interval contributes the days up to the boundary,
                            ' excluding the boundary day itself.
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                PocetDni += najskorsiDenVAk.DayOfYear - uziv.DatumOd.DayOfYear
                            End If
                        End If

                    Next

                    ' As above, days replace months for part 1.
                    PouzitieVozidlaDni1 = PocetDni
                    pocetMesiacov = 0

                End If

            End If

        End If

        Return pocetMesiacov
    End Function


    ''' <summary>
    ''' Months of part 2, the complement of PouzitieVozidlaMesiac1. It is non-zero only when the
    ''' ages cross into the next band and datEV lies inside the period, and then runs from the month
    ''' of datEV through the end month. Usage records again replace the result with a day count.
    ''' </summary>
    Private Function PouzitieVozidlaMesiac2(dat_1 As DateTime, datEV As DateTime, dat_3 As DateTime, VekZaciatok As Integer, VekKoniec As Integer) As Integer

        Dim pocetMesiacov As Integer

        ' ak je vozidlo len v 1.casti suboru alebo oba dve
        If VekKoniec >= 1 And VekKoniec <= 36 Then
            ' The age ends in the first band, so there is no part 2.
            pocetMesiacov = 0
        Else
            ' ak vek vozidla zacina v 1. casti
            If VekZaciatok >= 1 And VekZaciatok <= 36 And VekKoniec >= 37 And VekKoniec <= 72 Then
                ' ak vozidlo je stale v evidencii
                If datEV <= dat_3 Then
                    ' Months from the month of datEV through dat_3, inclusive. With datEV in month
                    ' 7 and dat_3 in month 12: 12 − 7 + 1 = 6.
                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                Else
                    ' datEV falls after the period end, so the band change happens outside the
                    ' period and part 2 is empty.
                    pocetMesiacov = 0
                End If
            Else
                ' ak vek vozidla zacina v 2. casti a zaroven aj vo 2. casti
                If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 37 And VekKoniec <= 72 Then
                    ' Both ages in one band; nothing for part 2.
                    pocetMesiacov = 0
                Else
                    ' ak vek vozidla zacina 2. cast a konci 3. casti
                    If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 73 And VekKoniec <= 108 Then
                        ' ak vozidlo je stale v evidencii
                        If datEV <= dat_3 Then
                            ' Crossing from the second band into the third: months from datEV's
                            ' month through the end month.
                            pocetMesiacov = dat_3.Month - datEV.Month + 1
                        Else
                            pocetMesiacov = 0
                        End If
                    Else
                        ' ak je vek vozidla od 3. do 3.
                        If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 73 And VekKoniec <= 108 Then
                            ' Both ages in the third band; nothing for part 2.
                            pocetMesiacov = 0
                        Else
                            ' ak vek vozidla zacina 3. cast a konci 4. casti
                            If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                ' ak vozidlo je stale v evidencii
                                If datEV <= dat_3 Then
                                    ' Crossing from the third band into the fourth.
                                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                                Else
                                    pocetMesiacov = 0
                                End If
                            Else
                                ' ak je vek vozidla od 4. do 4.
                                If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                    ' Both ages in the fourth band; nothing for part 2.
                                    pocetMesiacov = 0
                                Else
                                    ' ak vek vozidla zacina 4. cast a konci 5. casti
                                    If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 145 And VekKoniec <= 156 Then
                                        ' ak vozidlo je stale v evidencii
                                        If datEV <= dat_3 Then
                                            ' Crossing from the fourth band into the fifth, which
                                            ' ends at 156 here.
                                            pocetMesiacov = dat_3.Month - datEV.Month + 1
                                        Else
                                            pocetMesiacov = 0
                                        End If
                                    Else
                                        ' ak je vek vozidla od 5. do 5.
                                        If VekZaciatok >= 145 And VekZaciatok <= 156 And VekKoniec >= 145 And VekKoniec <= 156 Then
                                            ' Both ages in the 145–156 band; nothing for part 2.
                                            pocetMesiacov = 0
                                        Else
                                            ' ak vek vozidla zacina 5. cast a konci 6. casti
                                            If VekZaciatok >= 145 And VekZaciatok <= 156 And VekKoniec >= 157 Then
                                                ' ak vozidlo je stale v evidencii
                                                If datEV <= dat_3 Then
                                                    ' Crossing from the 145–156 band into 157 or more.
                                                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                                                Else
                                                    pocetMesiacov = 0
                                                End If
                                            Else
                                                If VekZaciatok >= 157 Then
                                                    ' Both remaining outcomes are 0: an age already past
                                                    ' 156 has no further band, and any other combination
                                                    ' has no part 2.
                                                    pocetMesiacov = 0
                                                Else
                                                    pocetMesiacov = 0
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Skipped for the shifted Predd dates, as in the part-1 helper.
        If dat_1.Year = Vykaz.ObdobieOd.Year And dat_3.Year = Vykaz.ObdobieDo.Year Then

            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                ' Any usage record switches part 2 to counting days.
                If Vozidlo.Vyuzitie.Count Then

                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv As tDmvVyuzitieVozidla In Vozidlo.Vyuzitie

                        ' An interval starting on or after the boundary counts fully. For example,
                        ' days 130 to 140 give 11.
                        If uziv.DatumOd >= najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            ' A straddling interval counts from the boundary day through its end.
                            ' With the boundary on day 121 and the end on day 130, that gives 130
                            ' − 121 + 1 = 10. Together with the 21 days part 1 takes from days 100
                            ' to 130, this covers all 31 days.
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                PocetDni += uziv.DatumDo.DayOfYear - najskorsiDenVAk.DayOfYear + 1
                            End If
                        End If

                    Next

                    ' Writing the days makes OnChanged prorate part 2 by days; the month result is
                    ' 0.
                    PouzitieVozidlaDni2 = PocetDni
                    pocetMesiacov = 0

                End If

            Else

                ' Non-calendar year: uses the cached, period-clipped intervals.
                Dim uzivRok = DajVyuzitieVozidlaZaVykaz()

                If uzivRok.Count Then

                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv In uzivRok

                        ' An interval fully on or after the boundary counts fully.
                        If uziv.DatumOd >= najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            ' A straddling interval contributes from the boundary day on,
                            ' including that day.
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                PocetDni += uziv.DatumDo.DayOfYear - najskorsiDenVAk.DayOfYear + 1
                            End If
                        End If

                    Next

                    ' Days replace months for part 2.
                    PouzitieVozidlaDni2 = PocetDni
                    pocetMesiacov = 0

                End If

            End If

        End If

        Return pocetMesiacov
    End Function


    ''' <summary>
    ''' Same algorithm as PouzitieVozidlaMesiac1, but the fifth band is widened to 145–180 and the
    ''' open last band starts at 181. OnChanged calls this variant for every report year, non-O4
    ''' category included.
    ''' </summary>
    Private Function PouzitieVozidlaMesiac1_25(dat_1 As DateTime, datEV As DateTime, dat_3 As DateTime, VekZaciatok As Integer, VekKoniec As Integer) As Integer

        Dim pocetMesiacov As Integer

        ' ak je vozidlo len v 1.casti suboru alebo oba dve
        If VekKoniec >= 1 And VekKoniec <= 36 Then
            ' The age ends in the first band, so all months go to part 1.
            pocetMesiacov = dat_3.Month - dat_1.Month + 1
        Else
            ' ak vek vozidla zacina v 1. casti
            If VekZaciatok >= 1 And VekZaciatok <= 36 And VekKoniec >= 37 And VekKoniec <= 72 Then
                ' ak vozidlo je stale v evidencii
                If datEV <= dat_3 Then
                    ' Months before the month of datEV. For example, datEV in month 4 and dat_1 in
                    ' month 1 give 3.
                    pocetMesiacov = datEV.Month - dat_1.Month
                Else
                    ' The band change lies after the period end, so part 1 keeps all months.
                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                End If
            Else
                ' ak vek vozidla zacina v 2. casti a zaroven aj vo 2. casti
                If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 37 And VekKoniec <= 72 Then
                    ' Both ages in the 37–72 band.
                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                Else
                    ' ak vek vozidla zacina 2. cast a konci 3. casti
                    If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 73 And VekKoniec <= 108 Then
                        ' ak vozidlo je stale v evidencii
                        If datEV <= dat_3 Then
                            ' Crossing from the second band into the third.
                            pocetMesiacov = datEV.Month - dat_1.Month
                        Else
                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                        End If
                    Else
                        ' ak je vek vozidla od 3. do 3.
                        If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 73 And VekKoniec <= 108 Then
                            ' Both ages in the 73–108 band.
                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                        Else
                            ' ak vek vozidla zacina 3. cast a konci 4. casti
                            If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                ' ak vozidlo je stale v evidencii
                                If datEV <= dat_3 Then
                                    ' Crossing from the third band into the fourth.
                                    pocetMesiacov = datEV.Month - dat_1.Month
                                Else
                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                End If
                            Else
                                ' ak je vek vozidla od 4. do 4.
                                If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                    ' Both ages in the 109–144 band.
                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                Else
                                    ' ak vek vozidla zacina 4. cast a konci 5. casti
                                    If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 145 And VekKoniec <= 180 Then
                                        ' ak vozidlo je stale v evidencii
                                        If datEV <= dat_3 Then
                                            ' Crossing from the fourth band into the widened fifth
                                            ' band, 145–180.
                                            pocetMesiacov = datEV.Month - dat_1.Month
                                        Else
                                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                        End If
                                    Else
                                        ' ak je vek vozidla od 5. do 5.
                                        If VekZaciatok >= 145 And VekZaciatok <= 180 And VekKoniec >= 145 And VekKoniec <= 180 Then
                                            ' Both ages in the 145–180 band.
                                            pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                        Else
                                            ' ak vek vozidla zacina 5. cast a konci 6. casti
                                            If VekZaciatok >= 145 And VekZaciatok <= 180 And VekKoniec >= 181 Then
                                                ' ak vozidlo je stale v evidencii
                                                If datEV <= dat_3 Then
                                                    ' Crossing from 145–180 into 181 or more.
                                                    pocetMesiacov = datEV.Month - dat_1.Month
                                                Else
                                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                                End If
                                            Else
                                                If VekZaciatok >= 181 Then
                                                    ' A start age of 181 or more is the final band, so
                                                    ' part 1 covers the whole span.
                                                    pocetMesiacov = dat_3.Month - dat_1.Month + 1
                                                Else
                                                    ' No tested combination matches, so 0 months.
                                                    pocetMesiacov = 0
                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If
        End If

        ' Day counting applies only to unshifted dates inside the report's years.
        If dat_1.Year = Vykaz.ObdobieOd.Year And dat_3.Year = Vykaz.ObdobieDo.Year Then

            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                If Vozidlo.Vyuzitie.Count Then

                    ' First day of the first-registration month in the report's end year; it
                    ' divides part-1 days from part-2 days.
                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv As tDmvVyuzitieVozidla In Vozidlo.Vyuzitie

                        If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo < najskorsiDenVAk Then
                            ' Whole interval before the boundary: inclusive day count.
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                ' Straddling interval: days up to, but not including, the
                                ' boundary.
                                PocetDni += najskorsiDenVAk.DayOfYear - uziv.DatumOd.DayOfYear
                            End If
                        End If

                    Next

                    ' Writing days makes OnChanged use daily proration for part 1.
                    PouzitieVozidlaDni1 = PocetDni
                    pocetMesiacov = 0

                End If

            Else

                ' Non-calendar year: cross-year intervals from the cache.
                Dim uzivRok = DajVyuzitieVozidlaZaVykaz()

                If uzivRok.Count Then

                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv In uzivRok

                        If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo < najskorsiDenVAk Then
                            ' Whole interval before the boundary counts fully.
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                ' Straddling interval counts up to the day before the boundary.
                                PocetDni += najskorsiDenVAk.DayOfYear - uziv.DatumOd.DayOfYear
                            End If
                        End If

                    Next

                    ' Days replace months for part 1.
                    PouzitieVozidlaDni1 = PocetDni
                    pocetMesiacov = 0

                End If

            End If

        End If

        Return pocetMesiacov
    End Function


    ''' <summary>
    ''' Part-2 counterpart of PouzitieVozidlaMesiac1_25, with the same widened 145–180 fifth band.
    ''' It is non-zero only when the ages cross bands and datEV lies inside the period.
    ''' </summary>
    Private Function PouzitieVozidlaMesiac2_25(dat_1 As DateTime, datEV As DateTime, dat_3 As DateTime, VekZaciatok As Integer, VekKoniec As Integer) As Integer

        Dim pocetMesiacov As Integer

        ' ak je vozidlo len v 1.casti suboru alebo oba dve
        If VekKoniec >= 1 And VekKoniec <= 36 Then
            ' No part 2 when the age ends in the first band.
            pocetMesiacov = 0
        Else
            ' ak vek vozidla zacina v 1. casti
            If VekZaciatok >= 1 And VekZaciatok <= 36 And VekKoniec >= 37 And VekKoniec <= 72 Then
                ' ak vozidlo je stale v evidencii
                If datEV <= dat_3 Then
                    ' Months from datEV's month through the end month. With datEV in month 4 and
                    ' dat_3 in month 12: 12 − 4 + 1 = 9.
                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                Else
                    ' The band change is outside the period.
                    pocetMesiacov = 0
                End If
            Else
                ' ak vek vozidla zacina v 2. casti a zaroven aj vo 2. casti
                If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 37 And VekKoniec <= 72 Then
                    ' Same band at both ends.
                    pocetMesiacov = 0
                Else
                    ' ak vek vozidla zacina 2. cast a konci 3. casti
                    If VekZaciatok >= 37 And VekZaciatok <= 72 And VekKoniec >= 73 And VekKoniec <= 108 Then
                        ' ak vozidlo je stale v evidencii
                        If datEV <= dat_3 Then
                            ' Crossing from the second band into the third.
                            pocetMesiacov = dat_3.Month - datEV.Month + 1
                        Else
                            pocetMesiacov = 0
                        End If
                    Else
                        ' ak je vek vozidla od 3. do 3.
                        If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 73 And VekKoniec <= 108 Then
                            ' Same band at both ends.
                            pocetMesiacov = 0
                        Else
                            ' ak vek vozidla zacina 3. cast a konci 4. casti
                            If VekZaciatok >= 73 And VekZaciatok <= 108 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                ' ak vozidlo je stale v evidencii
                                If datEV <= dat_3 Then
                                    ' Crossing from the third band into the fourth.
                                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                                Else
                                    pocetMesiacov = 0
                                End If
                            Else
                                ' ak je vek vozidla od 4. do 4.
                                If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 109 And VekKoniec <= 144 Then
                                    ' Same band at both ends.
                                    pocetMesiacov = 0
                                Else
                                    ' ak vek vozidla zacina 4. cast a konci 5. casti
                                    If VekZaciatok >= 109 And VekZaciatok <= 144 And VekKoniec >= 145 And VekKoniec <= 180 Then
                                        ' ak vozidlo je stale v evidencii
                                        If datEV <= dat_3 Then
                                            ' Crossing from the fourth band into 145–180.
                                            pocetMesiacov = dat_3.Month - datEV.Month + 1
                                        Else
                                            pocetMesiacov = 0
                                        End If
                                    Else
                                        ' ak je vek vozidla od 5. do 5.
                                        If VekZaciatok >= 145 And VekZaciatok <= 180 And VekKoniec >= 145 And VekKoniec <= 180 Then
                                            ' Same band at both ends.
                                            pocetMesiacov = 0
                                        Else
                                            ' ak vek vozidla zacina 5. cast a konci 6. casti
                                            If VekZaciatok >= 145 And VekZaciatok <= 180 And VekKoniec >= 181 Then
                                                ' ak vozidlo je stale v evidencii
                                                If datEV <= dat_3 Then
                                                    ' Crossing from 145–180 into 181 or more.
                                                    pocetMesiacov = dat_3.Month - datEV.Month + 1
                                                Else
                                                    pocetMesiacov = 0
                                                End If
                                            Else
                                                If VekZaciatok >= 181 Then
                                                    ' Both remaining outcomes give an empty part 2.
                                                    pocetMesiacov = 0
                                                Else
                                                    pocetMesiacov = 0
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Skipped for the shifted Predd dates.
        If dat_1.Year = Vykaz.ObdobieOd.Year And dat_3.Year = Vykaz.ObdobieDo.Year Then

            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then

                If Vozidlo.Vyuzitie.Count Then

                    ' Boundary day between part 1 and part 2 in the report's end year.
                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv As tDmvVyuzitieVozidla In Vozidlo.Vyuzitie

                        If uziv.DatumOd >= najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                            ' An interval fully on or after the boundary counts fully.
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                ' A straddling interval counts from the boundary day through its
                                ' end, inclusive.
                                PocetDni += uziv.DatumDo.DayOfYear - najskorsiDenVAk.DayOfYear + 1
                            End If
                        End If

                    Next

                    ' Days replace months for part 2.
                    PouzitieVozidlaDni2 = PocetDni
                    pocetMesiacov = 0

                End If

            Else

                ' Non-calendar year: cached cross-year intervals.
                Dim uzivRok = DajVyuzitieVozidlaZaVykaz()

                If uzivRok.Count Then

                    Dim najskorsiDenVAk = New Date(Vykaz.ObdobieDo.Year, Vozidlo.VozidloDatumPrvaEvidencia.Month, 1).Date

                    Dim PocetDni = 0
                    For Each uziv In uzivRok

                        If uziv.DatumOd >= najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                            ' Whole interval after the boundary.
                            PocetDni += uziv.DatumDo.DayOfYear - uziv.DatumOd.DayOfYear + 1
                        Else
                            If uziv.DatumOd < najskorsiDenVAk And uziv.DatumDo >= najskorsiDenVAk Then
                                ' Straddling interval, counted from the boundary day.
                                PocetDni += uziv.DatumDo.DayOfYear - najskorsiDenVAk.DayOfYear + 1
                            End If
                        End If

                    Next

                    ' Days replace months for part 2.
                    PouzitieVozidlaDni2 = PocetDni
                    pocetMesiacov = 0

                End If

            End If

        End If

        Return pocetMesiacov
    End Function


    ''' <summary>
    ''' Splits the 12 months that start at age vekZaciatok into the months up to and including the
    ''' first band boundary and the months after it. Returns the pair (first length, second length).
    ''' </summary>
    Public Function Mesiace(vekZaciatok As Integer) As (Integer, Integer)

        ' Band boundaries in months, every 36 months up to 216.
        Dim HranicneMesiace = {36, 72, 108, 144, 180, 216}

        ' Finds the first boundary strictly between vekZaciatok and vekZaciatok + 11, meaning a
        ' boundary reached inside the coming 12 months.
        Dim prveZoZoznamu = HranicneMesiace.FirstOrDefault(Function(h) h > vekZaciatok AndAlso h < vekZaciatok + 11)

        ' FirstOrDefault returns 0 for Integer when nothing matches, and no boundary is 0, so 0
        ' here means no band change. The pair returned is then (11, 0).
        If prveZoZoznamu = Nothing Then
            Return (vekZaciatok + 11 - vekZaciatok, 0)
        End If

        ' Example: vekZaciatok 30 finds boundary 36, giving a first length of 36 − 30 + 1 = 7 and
        ' a second length of 30 + 11 − 36 = 5. Together they make 12.
        Dim prvaDlzka = prveZoZoznamu - vekZaciatok + 1
        Dim druhaDlzka = vekZaciatok + 11 - prveZoZoznamu

        ' Clamps to zero so a result can never be negative.
        prvaDlzka = Math.Max(0, prvaDlzka)
        druhaDlzka = Math.Max(0, druhaDlzka)
        Return (prvaDlzka, druhaDlzka)
    End Function


    ''' <summary>
    ''' Runs for every persistent property change. Only an assignment of Vozidlo starts the
    ''' recalculation, which sets the dependent properties in a fixed order and then calls EndEdit.
    ''' Those nested SetPropertyValue calls re-enter this method with other property names, so they
    ''' do not recurse into the recalculation.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)

        ' The base handler must run first so XPO change tracking sees the assignment even when the
        ' application logic below is switched off.
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' Lets loading or bulk operations set Vozidlo without recomputing the stored figures.
        If AplikacnaLogikaVypnuta Then Exit Sub

        If propertyName = NameOf(Vozidlo) Then

            ' The vehicle's duty start replaces the stored date only when it falls after the
            ' period start; otherwise the stored value, normally Nothing, is kept and means the
            ' period start.
            If Vozidlo.VozidloDatumVznikDanPov > Vykaz.ObdobieOd Then
                DatumVznikuDanovejPovinnosti = Vozidlo.VozidloDatumVznikDanPov
            End If

            ' The vehicle's duty end is copied only when it falls before the period end. A Nothing
            ' value (Date.MinValue) always passes this test, so the stored end becomes Nothing for
            ' vehicles without an end date.
            If Vozidlo.VozidloDatumZanikDanPov < Vykaz.ObdobieDo Then
                DatumZanikuDanovejPovinnosti = Vozidlo.VozidloDatumZanikDanPov
            End If

            ' Ages are counted from first registration, not from the start of tax duty.
            VekVozidlaZaciatok = VekVozidlaVmesiacoch(Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieOd)
            ' The end age uses the vehicle's duty end when one is set, so a vehicle leaving
            ' mid-year is aged only to that date.
            VekVozidlaKoniec = VekVozidlaVmesiacoch(Vozidlo.VozidloDatumPrvaEvidencia, If(Vozidlo.VozidloDatumZanikDanPov <> Nothing, Vozidlo.VozidloDatumZanikDanPov, Vykaz.ObdobieDo))
            ' The Predd ages use the period bounds shifted one year forward.
            VekVozidlaZaciatokPredd = VekVozidlaVmesiacoch(Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieOd.AddYears(1))
            VekVozidlaKoniecPredd = VekVozidlaVmesiacoch(Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieDo.AddYears(1))
            VekVozidlaKoniecPredd = VekVozidlaZaciatokPredd

            ' The older category tables are used first; for periods from 2025 on they are
            ' overwritten with 2025-table values cast into the older enum type.
            PercentoPreKategoriu1 = PocitajPercentoPreKategoriu(Vozidlo, VekVozidlaZaciatok)
            PercentoPreKategoriu2 = PocitajPercentoPreKategoriu(Vozidlo, VekVozidlaKoniec)
            If Vykaz.ObdobieOd.Year >= 2025 Then
                ' The cast reuses the underlying numeric value. NastavRocnuSadzbu casts it back to
                ' eDmvZmenaSadzbyPreKategoriu25 before mapping it to a percentage.
                PercentoPreKategoriu1 = CType(PocitajPercentoPreKategoriu25(Vozidlo, VekVozidlaZaciatok), eDmvZmenaSadzbyPreKategoriu)
                PercentoPreKategoriu2 = CType(PocitajPercentoPreKategoriu25(Vozidlo, VekVozidlaKoniec), eDmvZmenaSadzbyPreKategoriu)
            End If

            ' Equal categories mean no band change within the period, so part 2 is marked Žiadna.
            ' Later branches test for that to take the flat 12-month path.
            If PercentoPreKategoriu1 = PercentoPreKategoriu2 Then
                PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Žiadna
            End If


            ' From 2024 on, the Predd categories come from the 2025 table; for earlier periods
            ' they come from the older tables.
            If Vykaz.ObdobieOd.Year >= 2024 Then
                PercentoPreKategoriu1Predd25 = PocitajPercentoPreKategoriu25(Vozidlo, VekVozidlaZaciatokPredd)
                PercentoPreKategoriu2Predd25 = PocitajPercentoPreKategoriu25(Vozidlo, VekVozidlaZaciatokPredd)
            Else
                PercentoPreKategoriu1Predd = PocitajPercentoPreKategoriu(Vozidlo, VekVozidlaZaciatokPredd)
                PercentoPreKategoriu2Predd = PocitajPercentoPreKategoriu(Vozidlo, VekVozidlaKoniecPredd)
            End If


            ' Effective period start: the stored duty start when it is set and later than the
            ' period start, otherwise the period start. For example, a duty start in month 4 gives
            ' obdod in month 4.
            Dim obdod = If(DatumVznikuDanovejPovinnosti <> Nothing, If(DatumVznikuDanovejPovinnosti <= Vykaz.ObdobieOd, Vykaz.ObdobieOd, DatumVznikuDanovejPovinnosti), Vykaz.ObdobieOd)
            ' Effective period end: the stored duty end when it is set and not after the period
            ' end, otherwise the period end.
            Dim obddo = If(DatumZanikuDanovejPovinnosti <> Nothing, If(DatumZanikuDanovejPovinnosti <= Vykaz.ObdobieDo, DatumZanikuDanovejPovinnosti, Vykaz.ObdobieDo), Vykaz.ObdobieDo)

            ' Category O4 is never split by age: part 1 gets the months between the effective
            ' bounds, for example 12 − 4 + 1 = 9, and the Predd part 1 always gets 12.
            If Vozidlo.DmvKategoria = eDmvKategoria.O4 Then

                PouzitieVozidlaMesiace1 = obddo.Month - obdod.Month + 1
                PouzitieVozidlaMesiace2 = 0
                PouzitieVozidlaMesiace1Predd = 12
                PouzitieVozidlaMesiace2Predd = 0

            Else

                ' A vehicle whose duty starts in the report year splits the period at the duty
                ' start date instead of at first registration.
                If Vozidlo.VozidloDatumVznikDanPov.Year = Vykaz.ObdobieDo.Year Then

                    PouzitieVozidlaMesiace1 = PouzitieVozidlaMesiac1_25(obdod, Vozidlo.VozidloDatumVznikDanPov, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                    PouzitieVozidlaMesiace2 = PouzitieVozidlaMesiac2_25(obdod, Vozidlo.VozidloDatumVznikDanPov, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                    ' The Predd calls pass the shifted period, so the day-count override inside
                    ' the helpers is skipped for them.
                    PouzitieVozidlaMesiace1Predd = PouzitieVozidlaMesiac1_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumVznikDanPov, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                    PouzitieVozidlaMesiace2Predd = PouzitieVozidlaMesiac2_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumVznikDanPov, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                Else
                    ' A vehicle whose duty ends in the report year is split at its
                    ' first-registration month, within the shortened effective period.
                    If Vozidlo.VozidloDatumZanikDanPov.Year = Vykaz.ObdobieDo.Year Then

                        PouzitieVozidlaMesiace1 = PouzitieVozidlaMesiac1_25(obdod, Vozidlo.VozidloDatumPrvaEvidencia, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                        PouzitieVozidlaMesiace2 = PouzitieVozidlaMesiac2_25(obdod, Vozidlo.VozidloDatumPrvaEvidencia, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                        PouzitieVozidlaMesiace1Predd = PouzitieVozidlaMesiac1_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                        PouzitieVozidlaMesiace2Predd = PouzitieVozidlaMesiac2_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                    Else

                        ' No band change and no duty boundary in the year, so the full year goes
                        ' to part 1 for both the report and the Predd figures.
                        If PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Žiadna Then
                            PouzitieVozidlaMesiace1 = 12
                            PouzitieVozidlaMesiace2 = 0
                            PouzitieVozidlaMesiace1Predd = 12
                            PouzitieVozidlaMesiace2Predd = 0
                        Else
                            ' The band changes during the year, so the split month comes from the
                            ' first-registration date.
                            PouzitieVozidlaMesiace1 = PouzitieVozidlaMesiac1_25(obdod, Vozidlo.VozidloDatumPrvaEvidencia, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                            PouzitieVozidlaMesiace2 = PouzitieVozidlaMesiac2_25(obdod, Vozidlo.VozidloDatumPrvaEvidencia, obddo, VekVozidlaZaciatok, VekVozidlaKoniec)
                            PouzitieVozidlaMesiace1Predd = PouzitieVozidlaMesiac1_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                            PouzitieVozidlaMesiace2Predd = PouzitieVozidlaMesiac2_25(Vykaz.ObdobieOd.AddYears(1), Vozidlo.VozidloDatumPrvaEvidencia, Vykaz.ObdobieDo.AddYears(1), VekVozidlaZaciatokPredd, VekVozidlaKoniecPredd)
                        End If
                    End If
                End If
            End If

            ' Must run after the categories are set and before the proration below, which divides
            ' the combined-transport rates it produces.
            NastavRocnuSadzbu(Vozidlo)

            ' The monthly share is rounded with 8 as the second argument of Matematicke.RoundDown,
            ' while the final amounts use 2.
            Dim pomerDoprava1 As Integer = 8
            Dim cast1Dane As Integer = 0
            ' Integer-to-Boolean conversion: any nonzero month count enters the month-based path.
            If PouzitieVozidlaMesiace1 Then
                If PouzitieVozidlaMesiace1 = 12 Then
                    PomernaCastDane1 = Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava1, 2)
                    ' For a full year, the tax is the annual rate truncated to whole cents. For
                    ' example, 123.456 becomes 12345 cents, which is 123.45.
                    cast1Dane = CInt(Math.Truncate(RocnaSadzaKombinovanaDoprava1 * 100))
                Else
                    PomernaCastDane1 = Matematicke.RoundDown(Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava1 / 12, pomerDoprava1) * PouzitieVozidlaMesiace1, 2)

                    Dim vraj1 = RocnaSadzaKombinovanaDoprava1 / 12
                    ' Tests whether the monthly share has no fraction below one cent, so that
                    ' multiplying whole cents by the months is exact.
                    If (vraj1 * 100 - Math.Truncate(vraj1 * 100)) = 0 Then
                        ' Example: an annual rate of 120 gives a monthly share of 10, which is
                        ' 1000 cents; times 7 months gives 7000 cents, or 70.00.
                        cast1Dane = CInt(Math.Truncate(vraj1 * 100) * PouzitieVozidlaMesiace1)
                    Else
                        ' Otherwise, the monthly share is rounded with the 8 setting, multiplied
                        ' by the months, and truncated to whole cents.
                        cast1Dane = CInt(Math.Truncate(Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava1 / 12, pomerDoprava1) * PouzitieVozidlaMesiace1 * 100))
                    End If

                End If
                ' The stored part-1 tax is always the integer cent count divided by 100, so it
                ' never carries more than two decimals.
                PomernaCastDane1 = CDec(cast1Dane) / 100
                ' Months and days are exclusive: a month-based result clears the part-1 day count.
                PouzitieVozidlaDni1 = 0
            End If

            ' Part 2 has no cent-count step; it rounds the full-year rate or the monthly share
            ' times the months directly.
            If PouzitieVozidlaMesiace2 Then
                If PouzitieVozidlaMesiace2 = 12 Then
                    PomernaCastDane2 = Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava2, 2)
                Else
                    PomernaCastDane2 = Matematicke.RoundDown(Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava2 / 12, pomerDoprava1) * PouzitieVozidlaMesiace2, 2)
                End If
                ' A month-based part 2 clears its day count.
                PouzitieVozidlaDni2 = 0
            End If

            'za dni
            If PouzitieVozidlaDni1 Then
                ' Daily proration divides the annual rate by 366 when the period's start year is
                ' 2024, 2028, 2032 or 2036, and by 365 otherwise, then multiplies by the days.
                ' This overrides any month-based part-1 result.
                PomernaCastDane1 = Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava1 / If(Vykaz.ObdobieOd.Year = 2024 Or Vykaz.ObdobieOd.Year = 2028 Or Vykaz.ObdobieOd.Year = 2032 Or Vykaz.ObdobieOd.Year = 2036, 366, 365) * PouzitieVozidlaDni1, 2)
                ' The day-based result wins, so the months are cleared.
                PouzitieVozidlaMesiace1 = 0
            End If
            If PouzitieVozidlaDni2 Then
                ' Same daily proration for part 2, with the same 366/365 rule.
                PomernaCastDane2 = Matematicke.RoundDown(RocnaSadzaKombinovanaDoprava2 / If(Vykaz.ObdobieOd.Year = 2024 Or Vykaz.ObdobieOd.Year = 2028 Or Vykaz.ObdobieOd.Year = 2032 Or Vykaz.ObdobieOd.Year = 2036, 366, 365) * PouzitieVozidlaDni2, 2)
                PouzitieVozidlaMesiace2 = 0
            End If

            ' The total is taken here, before the part-2 reset below.
            VyslednaDanZaVozidlo = PomernaCastDane1 + PomernaCastDane2

            ' PredďavkovyRozpočet je vždy v tomto roku a za celý rok
            If PouzitieVozidlaMesiace1Predd = 12 Then
                ' A full Predd year takes the adjusted Predd rate, rounded to 2 places.
                PomernaCastDane1Predd = Matematicke.RoundDown(RocnaSadzbaUpravena1Predd, 2)
            Else
                ' Otherwise the rate divided by 12 times the months, rounded to 2 places. Zero
                ' months therefore yields 0.
                PomernaCastDane1Predd = Matematicke.RoundDown(RocnaSadzbaUpravena1Predd / 12 * PouzitieVozidlaMesiace1Predd, 2)
            End If
            If PouzitieVozidlaMesiace2Predd = 12 Then
                PomernaCastDane2Predd = Matematicke.RoundDown(RocnaSadzbaUpravena2Predd, 2)
            Else
                ' Same rule for the Predd part 2; with no part-2 months it yields 0.
                PomernaCastDane2Predd = Matematicke.RoundDown(RocnaSadzbaUpravena2Predd / 12 * PouzitieVozidlaMesiace2Predd, 2)
            End If
            VyslednaDanZaVozidloPredd = PomernaCastDane1Predd + PomernaCastDane2Predd
            ' A vehicle with a set duty end and paragraph-3 taxpayer type A gets no Predd total.
            If DatumZanikuDanovejPovinnosti <> Nothing And Vozidlo.DmvDanovnikPar3 = eDmvParagraf3dan.A Then
                VyslednaDanZaVozidloPredd = 0
            End If


            ' When part 2 is unused, its rates and prorated tax are cleared so stored values from
            ' an earlier vehicle do not linger.
            If PouzitieVozidlaMesiace2 = 0 And PouzitieVozidlaDni2 = 0 Then
                RocnaSadzaUpravenaPercentom2 = 0
                RocnaSadzaUpravenaPohon2 = 0
                RocnaSadzaKombinovanaDoprava2 = 0
                PomernaCastDane2 = 0
            End If
            ' Ends the edit started by the property assignments so the object's pending changes
            ' are committed as one unit.
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Fills the annual-rate chain for both parts and the Predd figures in three steps: age
    ''' percentage, then halving for alternative drive, then halving for combined transport.
    ''' Rounding to 2 places is applied at each halving step.
    ''' </summary>
    Private Sub NastavRocnuSadzbu(Vozidlo As tMotoroveVozidlo)

        ' For periods from 2025 on, both the basic and the Predd rate row are looked up again from
        ' the vehicle. For earlier periods, the rate rows already assigned to this object are
        ' used.
        If Vykaz.ObdobieOd.Year >= 2025 Then
            RocnaSadzbaDane = DajSadzbu25(Vozidlo)
            RocnaSadzbaDanePredd = DajSadzbu25(Vozidlo)
        End If

        If Vykaz.ObdobieOd.Year >= 2025 Then
            If RocnaSadzbaDane IsNot Nothing Then
                ' The category fields hold 2025-table values cast into the older enum, so they are
                ' cast back before lookup. Žiadna has no case in percentoZmeny25, so it yields 0.
                PercentoCislo1 = percentoZmeny25(CType(PercentoPreKategoriu1, eDmvZmenaSadzbyPreKategoriu25))
                PercentoCislo2 = percentoZmeny25(CType(PercentoPreKategoriu2, eDmvZmenaSadzbyPreKategoriu25))
                ' Example: a SadzbaZakladna of 200 with category +10 gives 200 × 110 / 100 = 220.
                RocnaSadzaUpravenaPercentom1 = RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny25(CType(PercentoPreKategoriu1, eDmvZmenaSadzbyPreKategoriu25))) / 100
                RocnaSadzaUpravenaPercentom2 = RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny25(CType(PercentoPreKategoriu2, eDmvZmenaSadzbyPreKategoriu25))) / 100
            Else
                ' With no rate row, the adjusted rates are 0 and the percentage numbers keep their
                ' previous values.
                RocnaSadzaUpravenaPercentom1 = 0
                RocnaSadzaUpravenaPercentom2 = 0
            End If
        Else
            ' Earlier periods map the older categories through percentoZmeny; the unrounded
            ' products assigned last are what the later steps use.
            If RocnaSadzbaDane IsNot Nothing Then
                PercentoCislo1 = percentoZmeny(PercentoPreKategoriu1)
                PercentoCislo2 = percentoZmeny(PercentoPreKategoriu2)
                RocnaSadzaUpravenaPercentom1 = Matematicke.RoundDown(RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu1)) / 100, 2)
                RocnaSadzaUpravenaPercentom2 = Matematicke.RoundDown(RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu2)) / 100, 2)
                RocnaSadzaUpravenaPercentom1 = RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu1)) / 100
                RocnaSadzaUpravenaPercentom2 = RocnaSadzbaDane.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu2)) / 100
            Else
                RocnaSadzaUpravenaPercentom1 = 0
                RocnaSadzaUpravenaPercentom2 = 0
            End If
        End If

        If RocnaSadzbaDanePredd IsNot Nothing Then
            ' The Predd categories come from the 2025 table from 2024 on, so their percentages
            ' come from percentoZmeny25.
            If Vykaz.ObdobieOd.Year >= 2024 Then
                RocnaSadzbaUpravena1Predd = Matematicke.RoundDown(RocnaSadzbaDanePredd.SadzbaZakladna * (100 + percentoZmeny25(PercentoPreKategoriu1Predd25)) / 100, 2)
                RocnaSadzbaUpravena2Predd = Matematicke.RoundDown(RocnaSadzbaDanePredd.SadzbaZakladna * (100 + percentoZmeny25(PercentoPreKategoriu2Predd25)) / 100, 2)
            Else
                RocnaSadzbaUpravena1Predd = Matematicke.RoundDown(RocnaSadzbaDanePredd.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu1Predd)) / 100, 2)
                RocnaSadzbaUpravena2Predd = Matematicke.RoundDown(RocnaSadzbaDanePredd.SadzbaZakladna * (100 + percentoZmeny(PercentoPreKategoriu2Predd)) / 100, 2)
            End If
        Else
            ' With no Predd rate row, both Predd rates are 0, and so is everything prorated from
            ' them.
            RocnaSadzbaUpravena1Predd = 0
            RocnaSadzbaUpravena2Predd = 0
        End If

        Dim znizenieZaPohon As Boolean = False
        ' The drive reduction is allowed for every category except M2, M3, N1, N2 and N3.
        znizenieZaPohon = If(Vozidlo.DmvKategoria = eDmvKategoria.M2 Or Vozidlo.DmvKategoria = eDmvKategoria.M3 Or Vozidlo.DmvKategoria = eDmvKategoria.N1 Or Vozidlo.DmvKategoria = eDmvKategoria.N2 Or Vozidlo.DmvKategoria = eDmvKategoria.N3, False, True)

        ' Hybrid, gas or hydrogen drive in an allowed category halves both current rates and both
        ' Predd rates. For example, 220 becomes 110.00.
        If (Vozidlo.VozidloHybridnyPohon Or Vozidlo.VozidloPlynovyPohon Or Vozidlo.VozidloVodikovyPohon) And znizenieZaPohon Then
            RocnaSadzaUpravenaPohon1 = Matematicke.RoundDown(RocnaSadzaUpravenaPercentom1 / 2, 2)
            RocnaSadzaUpravenaPohon2 = Matematicke.RoundDown(RocnaSadzaUpravenaPercentom2 / 2, 2)
            RocnaSadzbaUpravena1Predd = Matematicke.RoundDown(RocnaSadzbaUpravena1Predd / 2, 2)
            RocnaSadzbaUpravena2Predd = Matematicke.RoundDown(RocnaSadzbaUpravena2Predd / 2, 2)
        Else
            ' Without the reduction, the current rates pass through unchanged and the Predd rates
            ' are left as computed above.
            RocnaSadzaUpravenaPohon1 = RocnaSadzaUpravenaPercentom1
            RocnaSadzaUpravenaPohon2 = RocnaSadzaUpravenaPercentom2
        End If

        ' Combined transport halves again, on top of any drive reduction. For example, 110.00
        ' becomes 55.00, and the Predd rates are halved a second time as well.
        If Vozidlo.DmvKombinovanaDoprava Then
            RocnaSadzaKombinovanaDoprava1 = Matematicke.RoundDown(RocnaSadzaUpravenaPohon1 / 2, 2)
            RocnaSadzaKombinovanaDoprava2 = Matematicke.RoundDown(RocnaSadzaUpravenaPohon2 / 2, 2)
            RocnaSadzbaUpravena1Predd = Matematicke.RoundDown(RocnaSadzbaUpravena1Predd / 2, 2)
            RocnaSadzbaUpravena2Predd = Matematicke.RoundDown(RocnaSadzbaUpravena2Predd / 2, 2)
        Else
            ' Without combined transport, the final rates equal the drive-adjusted ones.
            RocnaSadzaKombinovanaDoprava1 = RocnaSadzaUpravenaPohon1
            RocnaSadzaKombinovanaDoprava2 = RocnaSadzaUpravenaPohon2
        End If
    End Sub

    ''' <summary>
    ''' Rate lookup for the older rate tables. The category comes from the parameter, while weight,
    ''' axles and flags are read from the current Vozidlo property. Only rows with DatumPlatnosti
    ''' before the first day of 2025 qualify.
    ''' </summary>
    Private Function DajSadzbuDo24(KategoriaVozidla As eDmvKategoria) As tDmvSadzba
        Dim sadzba As tDmvSadzba = Nothing
        ' Exempt or electric vehicles map to a rate row whose SadzbaZakladna is 0, so every
        ' derived amount becomes 0.
        If Vozidlo.DmvOslobodeneCelyRok Or Vozidlo.VozidloElektrickyPohon Then
            sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("SadzbaZakladna = ?  ", 0))
        Else
            Select Case KategoriaVozidla
                Case eDmvKategoria.M2, eDmvKategoria.M3, eDmvKategoria.N1, eDmvKategoria.N2, eDmvKategoria.N3,
                     eDmvKategoria.O1, eDmvKategoria.O2, eDmvKategoria.O3, eDmvKategoria.O4
                    Dim tahacNaves As Boolean = False
                    ' Tractor units and semi-trailers are matched on a separate TahacNaves flag in
                    ' the table.
                    If Vozidlo.VozidloTahac Or Vozidlo.VozidloNaves Then tahacNaves = True
                    ' The weight match is exclusive at the lower bound and inclusive at the upper,
                    ' so a weight equal to one row's HmotnostVozidlaDo falls in that row, not the
                    ' next. Axle bounds are inclusive at both ends. FindObject returns the first
                    ' match or Nothing.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TahacNaves=? and DatumPlatnosti<?",
                                                                                 Vozidlo.VozidloHmotnost, Vozidlo.VozidloHmotnost, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, tahacNaves, New Date(2025, 1, 1)))
                Case Else
                    ' Other categories are matched by engine volume, inclusive at both ends.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("ObjemMotoraOd <= ? and ObjemMotoraDo >= ? and DatumPlatnosti<?",
                                                                                 Vozidlo.VozidloObjemMotora, Vozidlo.VozidloObjemMotora, New Date(2025, 1, 1)))
            End Select
        End If
        Return sadzba
    End Function

    ''' <summary>
    ''' Rate lookup for the 2025 tables, keyed by the row's TypVozidla plus weight, axles and
    ''' drive-axle type. A result of Nothing makes NastavRocnuSadzbu set the adjusted rates to 0.
    ''' </summary>
    Private Function DajSadzbu25(Vozidlo As tMotoroveVozidlo) As tDmvSadzba
        Dim sadzba As tDmvSadzba = Nothing
        If Vozidlo.DmvOslobodeneCelyRok Or Vozidlo.VozidloElektrickyPohon Then
            ' Exempt or electric vehicles take the zero-rate row.
            sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("SadzbaZakladna = ?  ", 0))
        Else
            Select Case Vozidlo.DmvKategoria
                Case eDmvKategoria.N1
                    ' N1 uses its own vehicle type and only rows whose drive-axle type is
                    ' Neurčené.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and TypHnacichNaprav=?",
                                                                                 Vozidlo.VozidloHmotnost, Vozidlo.VozidloHmotnost, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.N1, eDmvTypHnacichNaprav.Neurčené))
                Case eDmvKategoria.M2, eDmvKategoria.N2
                    ' M2 and N2 share one vehicle type in the table.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and TypHnacichNaprav=?",
                                                                                 Vozidlo.VozidloHmotnost, Vozidlo.VozidloHmotnost, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.M2_N2, eDmvTypHnacichNaprav.Neurčené))
                Case eDmvKategoria.M3
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and TypHnacichNaprav=?",
                                                                                 Vozidlo.VozidloHmotnost, Vozidlo.VozidloHmotnost, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.M3, eDmvTypHnacichNaprav.Neurčené))
                Case eDmvKategoria.N3
                    ' N3 with body type BA or BB accepts a row for the vehicle's own drive-axle
                    ' type or a row marked Neurčené.
                    If Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BA Or Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BB Then
                        sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and (TypHnacichNaprav=? or TypHnacichNaprav=?)",
                                                                                     Vozidlo.VozidloHmotnost, Vozidlo.VozidloHmotnost, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.N3sBA_BB, Vozidlo.TypHnacichNaprav, eDmvTypHnacichNaprav.Neurčené))
                    Else
                        ' N3 with body type BC or BD and a known train weight is matched on
                        ' HmotnostVozidlaSupravy instead of the vehicle weight, and must match the
                        ' vehicle's drive-axle type exactly.
                        If (Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BC Or Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BD) And Vozidlo.VozidloHmotnostSupravy <> 0 Then
                            sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd < ? and HmotnostVozidlaDo >= ?  and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and TypHnacichNaprav=?",
                                                                                         Vozidlo.VozidloHmotnostSupravy, Vozidlo.VozidloHmotnostSupravy, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.N3sBC_BD, Vozidlo.TypHnacichNaprav))
                        ElseIf (Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BC Or Vozidlo.DruhKaroserie = eDmvDruhKaroserie.BD) And Vozidlo.VozidloHmotnostSupravy = 0 Then
                            sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("HmotnostVozidlaOd = ? and PocetNapravOd <= ? and PocetNapravDo >= ? and TypVozidla=? and TypHnacichNaprav=?",
                                                                                         0, Vozidlo.VozidloPocetNaprav, Vozidlo.VozidloPocetNaprav, eDmvSadzbaTypVozidla.N3sBC_BD, Vozidlo.TypHnacichNaprav))
                        End If
                    End If
                Case eDmvKategoria.O1
                    ' Trailer categories O1 to O4 are matched by vehicle type alone, regardless of
                    ' weight.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("TypVozidla=?", eDmvSadzbaTypVozidla.O1))
                Case eDmvKategoria.O2
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("TypVozidla=?", eDmvSadzbaTypVozidla.O2))
                Case eDmvKategoria.O3
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("TypVozidla=?", eDmvSadzbaTypVozidla.O3))
                Case eDmvKategoria.O4
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("TypVozidla=?", eDmvSadzbaTypVozidla.O4))
                Case Else
                    ' Every remaining category is matched by engine volume against the L_M1 rows.
                    sadzba = Uow.FindObject(Of tDmvSadzba)(CriteriaOperator.Parse("ObjemMotoraOd <= ? and ObjemMotoraDo >= ? and TypVozidla=?",
                                                                                 Vozidlo.VozidloObjemMotora, Vozidlo.VozidloObjemMotora, eDmvSadzbaTypVozidla.L_M1))
            End Select
        End If
        Return sadzba
    End Function

    ''' <summary>
    ''' Older category table: N1 to N3 get the reductions from PocitajPercentoPreKategoriuM, O4 gets
    ''' a fixed reduction regardless of age, and every other category gets the L table.
    ''' </summary>
    Private Function PocitajPercentoPreKategoriu(Vozidlo As tMotoroveVozidlo, vekVozidla As Long) As eDmvZmenaSadzbyPreKategoriu
        Dim percento As eDmvZmenaSadzbyPreKategoriu
        Select Case Vozidlo.DmvKategoria
            Case eDmvKategoria.N1, eDmvKategoria.N2, eDmvKategoria.N3
                percento = PocitajPercentoPreKategoriuM(vekVozidla)
            Case eDmvKategoria.O4
                percento = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
            Case Else
                percento = PocitajPercentoPreKategoriuL(vekVozidla)
        End Select
        Return percento
    End Function

    ''' <summary>
    ''' 2025 category table: trailers O1 to O4 always get the base rate, and every other category is
    ''' banded by age.
    ''' </summary>
    Private Function PocitajPercentoPreKategoriu25(Vozidlo As tMotoroveVozidlo, vekVozidla As Long) As eDmvZmenaSadzbyPreKategoriu25
        Dim percento As eDmvZmenaSadzbyPreKategoriu25
        Select Case Vozidlo.DmvKategoria
            Case eDmvKategoria.O1, eDmvKategoria.O2, eDmvKategoria.O3, eDmvKategoria.O4
                percento = eDmvZmenaSadzbyPreKategoriu25.Zakladna_sadzba
            Case Else
                ' The Long argument selects the single-parameter overload below, not a recursive
                ' call to this function.
                percento = PocitajPercentoPreKategoriu25(vekVozidla)
        End Select
        Return percento
    End Function

    ''' <summary>
    ''' Bands of 36 months: 0–36 gives the base rate, each following band adds 10 %, and above 180
    ''' months the result is +50 %. For example, age 100 gives +20 %.
    ''' </summary>
    Private Function PocitajPercentoPreKategoriu25(pocetMesiacov As Long) As eDmvZmenaSadzbyPreKategoriu25
        Dim percento As eDmvZmenaSadzbyPreKategoriu25
        If pocetMesiacov >= 0 And pocetMesiacov <= 36 Then
            percento = eDmvZmenaSadzbyPreKategoriu25.Zakladna_sadzba
        ElseIf pocetMesiacov >= 37 And pocetMesiacov <= 72 Then
            percento = eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie10
        ElseIf pocetMesiacov >= 73 And pocetMesiacov <= 108 Then
            percento = eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie20
        ElseIf pocetMesiacov >= 109 And pocetMesiacov <= 144 Then
            percento = eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie30
        ElseIf pocetMesiacov >= 145 And pocetMesiacov <= 180 Then
            percento = eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie40
        Else
            percento = eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie50
        End If
        Return percento
    End Function

    ''' <summary>
    ''' Reductions shrink with age for N categories: 0–36 months −50 %, then −40, −30, −20 and −10
    ''' for 145–156, and the base rate beyond 156 months.
    ''' </summary>
    Private Function PocitajPercentoPreKategoriuM(pocetMesiacov As Long) As eDmvZmenaSadzbyPreKategoriu
        Dim percento As eDmvZmenaSadzbyPreKategoriu
        If pocetMesiacov >= 0 And pocetMesiacov <= 36 Then
            percento = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
        ElseIf pocetMesiacov >= 37 And pocetMesiacov <= 72 Then
            percento = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
        ElseIf pocetMesiacov >= 73 And pocetMesiacov <= 108 Then
            percento = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
        ElseIf pocetMesiacov >= 109 And pocetMesiacov <= 144 Then
            percento = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
        ElseIf pocetMesiacov >= 145 And pocetMesiacov <= 156 Then
            percento = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
        Else
            percento = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
        End If
        Return percento
    End Function

    ''' <summary>
    ''' Age bands for other categories: 0–36 −25 %, 37–72 −20 %, 73–108 −15 %, 109–144 base rate,
    ''' 145–156 +10 %, and beyond that +20 %.
    ''' </summary>
    Private Function PocitajPercentoPreKategoriuL(pocetMesiacov As Long) As eDmvZmenaSadzbyPreKategoriu
        Dim percento As eDmvZmenaSadzbyPreKategoriu
        If pocetMesiacov >= 0 And pocetMesiacov <= 36 Then
            percento = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
        ElseIf pocetMesiacov >= 37 And pocetMesiacov <= 72 Then
            percento = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
        ElseIf pocetMesiacov >= 73 And pocetMesiacov <= 108 Then
            percento = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
        ElseIf pocetMesiacov >= 109 And pocetMesiacov <= 144 Then
            percento = eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
        ElseIf pocetMesiacov >= 145 And pocetMesiacov <= 156 Then
            percento = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
        Else
            percento = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
        End If
        Return percento
    End Function

    ''' <summary>
    ''' Age in months, counting both the start and end months. It returns 0 when the start is not
    ''' before the end, so the band functions never see a negative age.
    ''' </summary>
    Private Function VekVozidlaVmesiacoch(DatumZaciatok As DateTime, DatumKoniec As DateTime) As Long
        Dim vek As Long = 0
        If DatumZaciatok < DatumKoniec Then
            ' DateDiff with DateInterval.Month counts calendar-month boundaries crossed, ignoring
            ' the day. First registration in month 3 with an end date in month 1 three years later
            ' gives 34 + 1 = 35.
            vek = DateDiff(DateInterval.Month, DatumZaciatok, DatumKoniec) + 1
        Else
            vek = 0
        End If
        Return vek
    End Function

    ''' <summary>
    ''' Maps an older-table category to its signed percentage. Any value without a case, Žiadna
    ''' included, leaves the Integer default, so the result is 0.
    ''' </summary>
    Private Function percentoZmeny(PercentoPreKategoriu As eDmvZmenaSadzbyPreKategoriu) As Integer
        Dim percento As Integer
        Select Case PercentoPreKategoriu
            Case eDmvZmenaSadzbyPreKategoriu.Zakladna_sadzba
                percento = 0
            Case eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
                percento = -25
            Case eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
                percento = -20
            Case eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
                percento = -15
            Case eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
                percento = -50
            Case eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
                percento = -40
            Case eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
                percento = -30
            Case eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
                percento = -20
            Case eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
                percento = -10
            Case eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
                percento = -60
            Case eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
                percento = 10
            Case eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
                percento = 20
        End Select
        Return percento
    End Function

    ''' <summary>
    ''' Maps a 2025-table category to its signed percentage; values with no matching case, such as a
    ''' cast Žiadna, yield 0.
    ''' </summary>
    Private Function percentoZmeny25(PercentoPreKategoriu As eDmvZmenaSadzbyPreKategoriu25) As Integer
        Dim percento As Integer
        Select Case PercentoPreKategoriu
            Case eDmvZmenaSadzbyPreKategoriu25.Zakladna_sadzba
                percento = 0
            Case eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie10
                percento = 10
            Case eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie20
                percento = 20
            Case eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie30
                percento = 30
            Case eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie40
                percento = 40
            Case eDmvZmenaSadzbyPreKategoriu25.L_M_zvýšenie50
                percento = 50
        End Select
        Return percento
    End Function

    ''' <summary>
    ''' Shared by all instances rather than stored per row; each holds a Type, not a form instance.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

End Class

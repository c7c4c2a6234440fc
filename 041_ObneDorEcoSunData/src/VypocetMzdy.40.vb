' Declares, inside the partial VypocetMzdy class, public nested structures that serve only as data
' records: each holds public fields, with no constructors, methods or checks. As value types they
' are copied on assignment and when read from a collection, so changing a field on such a copy
' leaves the stored record unchanged. Fields never set keep their type defaults: dates are
' Date.MinValue, numbers are zero, flags are False and Guid fields are Guid.Empty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Nothing here ties Rok to the PoistOd–PoistDo range or checks that PoistOd is not after
    ''' PoistDo, so the code filling the record must keep them consistent.
    ''' </summary>
    Public Structure ELDP
        Public Rok As Integer
        Public ZnakPoistenia As enumZnakPoistenia
        Public PoistOd As Date
        Public PoistDo As Date
        Public VZ As Decimal
        Public VZvylucDoba As Decimal
        Public DniVylucDoba As Integer
        Public DniVDNariadVolno As Integer
    End Structure

    ''' <summary>
    ''' PocDni is stored rather than derived from MesOd and MesDo, so it must be set along with
    ''' them; for the 1st to the 30th, counting both ends gives 30 while DateDiff in days gives 29.
    ''' </summary>
    Public Structure ListRozdelMesiac
        Public MesOd As Date
        Public MesDo As Date
        Public PocDni As Integer
        Public VZ As Decimal
        Public VZvylDob As Decimal
        Public DniVdNarVolno As Integer
    End Structure

    Public Structure SubehPracovnehoPomeru
        Public PocetDniSubehu As Integer
        Public pocetDniMimoSubeh As Integer
    End Structure

    ''' <summary>
    ''' An unset PlatiOD and PlatiDO both equal Date.MinValue, so an unfilled validity range reads
    ''' as one day at the start of the calendar, not as open-ended.
    ''' </summary>
    Public Structure PamMzdyVypocetPolozky
        Public Mesiac As Integer
        Public Rok As Integer
        Public MzdovaPolozka As tDefiniciaMzdovaPolozka
        Public Zaklad As Decimal
        Public Ciastka As Decimal
        Public DniPriHodinyNahrady As Decimal
        Public HodinovaSadzba As Boolean
        Public ZMZakladnaCiastka As Decimal 'primarne sa ZM vypocitava zo zakladnej ciastky, ktoru zadava zamestnanec
        Public ZMPlanZaObdobie As Decimal 'Zmena mzdy
        Public ZMSkutocneZaObdobie As Decimal 'Zmena mzdy
        Public ZMPrepocitavat As Boolean
        Public PlatiOD As Date
        Public PlatiDO As Date
    End Structure

    ''' <summary>
    ''' Zrazka is a Double while most amounts here are Decimal, so arithmetic that mixes them is
    ''' done in Double unless it is converted, for example with CDec.
    ''' </summary>
    Public Structure PamZrazkyVypocet
        Public Zrazka As Double
        Public ZrazkaOid As Guid
        Public PamMzdyVypocet As tPamMzdyVypocet
    End Structure

    ''' <summary>
    ''' The record holds two separate date ranges, DniOd–DniDo and DatPamNepritOd–DatPamNepritDo,
    ''' and nothing links them, so each must be filled on its own.
    ''' </summary>
    Public Structure PamNemocVypocet
        Public Mesiac As Integer
        Public Rok As Integer
        Public Do3KalDni As Decimal
        Public Od4do10KalDni As Decimal
        Public Od11KalDni As Decimal
        Public DniOd As Date
        Public DniDo As Date
        Public PracovneDni As Decimal
        Public DruhNepritomnosti As enumDruhNepritomnosti
        Public DennyVZ As Decimal
        Public NahradaPrijmu As Decimal
        Public PokracujucaPN As Boolean
        Public PovodnyDVZ As Decimal
        Public DatPamNepritOd As Date
        Public DatPamNepritDo As Date
    End Structure
    'Pre DDS
    Public Structure PamDDSVypocet
        Public VymeriavaciZaklad As Decimal
        Public CiastkaZamestnanec As Decimal
        Public CiastkaZamestnavatel As Decimal
        ''' <summary>
        ''' An unset PamDDsOid equals Guid.Empty, and VynimkaPrispevku starts as Nothing;
        ''' String.IsNullOrEmpty covers both Nothing and empty text.
        ''' </summary>
        Public PamDDsOid As Guid
        Public VynimkaPrispevku As String
    End Structure

    Public Structure ListOfZdrSt
        Public ZdravotnyStav As enumZdravotnyStav
        Public ZdravotnyStavOd As Date
    End Structure

    Public Structure ListNepritomnost
        Public ObdobieOd As Date
        Public ObdobieDo As Date
        Public DruhNepritomnosti As enumDruhNepritomnosti
        Public HodinovaNepritomnost As Boolean
        ''' <summary>
        ''' PocetHodin is Decimal, so part hours such as 1.5 fit, and the record does not tie it to
        ''' HodinovaNepritomnost.
        ''' </summary>
        Public PocetHodin As Decimal
        Public NarokMaterskej As enumDlzkaMaterskej
        Public Oid As Guid
    End Structure

    ''' <summary>
    ''' Each kind has three Decimal fields whose names end in Do3Dni, 4az10Dni and 11aViacDni; all
    ''' start at zero, so a new instance is a blank tally that code can add to field by field.
    ''' </summary>
    Public Structure RozdelenaDlhodobaNepritomnostKalendarneDni
        Public lNemocDo3Dni As Decimal
        Public lNemoc4az10Dni As Decimal
        Public lNemoc11aViacDni As Decimal
        Public lNemocBezNPDo3Dni As Decimal
        Public lNemocBezNP4az10Dni As Decimal
        Public lNemocBezNP11aViacDni As Decimal
        Public lNemocKratenieNPDo3Dni As Decimal
        Public lNemocKratenieNP4az10Dni As Decimal
        Public lNemocKratenieNP11aViacDni As Decimal
        Public lNepracovnyUrazDo3Dni As Decimal
        Public lNepracovnyUraz4az10Dni As Decimal
        Public lNepracovnyUraz11aViacDni As Decimal
        Public lPracovnyUrazDo3Dni As Decimal
        Public lPracovnyUraz4az10Dni As Decimal
        Public lPracovnyUraz11aViacDni As Decimal
        Public lOsetrovneDo3Dni As Decimal
        Public lOsetrovne4az10Dni As Decimal
        Public lOsetrovne11aViacDni As Decimal

        Public lOsetrovneBezObmedzeniDo3Dni As Decimal
        Public lOsetrovneBezObmedzeni4az10Dni As Decimal
        Public lOsetrovneBezObmedzeni11aViacDni As Decimal

        Public lMaterskaDovolenkaDo3Dni As Decimal
        Public lMaterskaDovolenka4az10Dni As Decimal
        Public lMaterskaDovolenka11aViacDni As Decimal

        Public lOtcovskeMaterskeDo3Dni As Decimal
        Public lOtcovskeMaterske4az10Dni As Decimal
        Public lOtcovskeMaterske11aViacDni As Decimal

        Public lOtcovskeBezDavkyDo3Dni As Decimal
        Public lOtcovskeBezDavky4az10Dni As Decimal
        Public lOtcovskeBezDavky11aViacDni As Decimal

        Public lZanikPodpornehoObdobiaDo3Dni As Decimal
        Public lZanikPodpornehoObdobia4az10Dni As Decimal
        Public lZanikPodpornehoObdobia11aViacDni As Decimal
    End Structure

    Public Structure PamRodinaVypocet
        Public Mesiac As Integer
        Public Rok As Integer
        Public DanovyBonus As Boolean
        Public BonusOd As Date
        Public BonusDo As Date
        Public BonusCiastka As Decimal
        Public PracovnyPomer As tPamPracovnyPomer
        Public Rodina As tPamRodina
        ''' <summary>
        ''' VekDietata is a stored Integer, not computed from any date in the record.
        ''' </summary>
        Public VekDietata As Integer
    End Structure

    Public Structure PamRozsahSP
        Public ZdravStav1 As enumZdravotnyStav
        Public RozsahPreSP1 As String
        Public RozsahPreZP1 As String
        Public ZdravStav2 As enumZdravotnyStav
        Public RozsahPreSP2 As String
        Public RozsahPreZP2 As String
        ''' <summary>
        ''' Privravnava povil v RozsahPreZP1
        ''' </summary>
        Public ZPUzVypocitane As Boolean

    End Structure

    Public Structure ObdoBieAbsencie
        Public ObdobieOd As Date
        Public ObdobieDo As Date
    End Structure

    Public Structure PriemerPPU
        Public Riadny As Decimal
        Public Pravdepodobny As Decimal
        Public PriemerRozpocet As Decimal
    End Structure

    ''' <summary>
    ''' Every amount starts at zero, so an unset limit looks the same as a computed limit of zero.
    ''' </summary>
    Public Structure MaxZrazky
        Public NeprednostnaPohladavka1 As Decimal
        Public PrednostnaPohladavka1 As Decimal
        Public PrednostnaPohladavka2 As Decimal
        Public Vyzivne1 As Decimal
        Public Vyzivne2 As Decimal
        Public CistaMzdaSpolu As Decimal
    End Structure

End Class 'VypocetMzdy

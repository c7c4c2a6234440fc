' Declares, inside the partial VypocetMzdy class, one private enum and a set of public Structure
' types that carry payroll calculation values as public fields with no methods of their own.
' Because each is a Structure, assigning one to a variable or passing it ByVal copies its fields,
' so a changed copy has to be stored back wherever the original is kept. Unset fields take .NET
' defaults: 0 for numbers and enums, False for Booleans, DateTime.MinValue for dates, Guid.Empty
' for Guids and Nothing for strings and reference-typed fields. The types hold state only, so they
' need no particular order of calls.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Data.Pam
    Partial Public Class VypocetMzdy

        ''' <summary>
        ''' Being Private, the enum can be named only by code inside VypocetMzdy; its members get
        ''' the implicit values 0, 1 and 2, so an unassigned variable of this type reads as
        ''' ZiadneNastavenie.
        ''' </summary>
        Private Enum enumNastaveniePomeryPreSP
            ZiadneNastavenie
            MaximalnyZNajvyssej
            MaximalnyZAktualnehoPP
        End Enum

        ''' <summary>
        ''' One record per Rok, with the period bounded by PoistOd and PoistDo; amounts are Decimal
        ''' while the two day counts are whole Integers.
        ''' </summary>
        Public Structure ELDP
            Public Rok As Integer
            Public ZnakPoistenia As enumZnakPoistenia
            Public PoistOd As DateTime
            Public PoistDo As DateTime
            Public VZ As Decimal
            Public VZvylucDoba As Decimal
            Public DniVylucDoba As Integer
            Public DniVDNariadVolno As Integer
        End Structure

        ''' <summary>
        ''' HodinovaNepritomnost and PocetHodin sit beside the ObdobieOd to ObdobieDo range, so one
        ''' record can carry both a date span and an hour count.
        ''' </summary>
        Public Structure ListNepritomnost
            Public ObdobieOd As DateTime
            Public ObdobieDo As DateTime
            Public DruhNepritomnosti As enumDruhNepritomnosti
            Public HodinovaNepritomnost As Boolean
            Public PocetHodin As Decimal
            Public NarokMaterskej As enumDlzkaMaterskej
            Public Oid As Guid
        End Structure

        Public Structure ListOfZdrSt
            Public ZdravotnyStav As enumZdravotnyStav
            Public ZdravotnyStavOd As DateTime
        End Structure

        ''' <summary>
        ''' Its amount and day fields parallel those of ELDP (VZ, VZvylDob, DniVdNarVolno), with
        ''' PocDni as a whole-day count for the MesOd to MesDo span.
        ''' </summary>
        Public Structure ListRozdelMesiac
            Public MesOd As DateTime
            Public MesDo As DateTime
            Public PocDni As Integer
            Public VZ As Decimal
            Public VZvylDob As Decimal
            Public DniVdNarVolno As Integer
        End Structure

        ''' <summary>
        ''' All six fields start at 0, so a limit that was never set reads as zero rather than as
        ''' absent.
        ''' </summary>
        Public Structure MaxZrazky
            Public NeprednostnaPohladavka1 As Decimal
            Public PrednostnaPohladavka1 As Decimal
            Public PrednostnaPohladavka2 As Decimal
            Public Vyzivne1 As Decimal
            Public Vyzivne2 As Decimal
            Public CistaMzdaSpolu As Decimal
        End Structure

        Public Structure ObdoBieAbsencie
            Public ObdobieOd As DateTime
            Public ObdobieDo As DateTime
        End Structure

        Public Structure PamDDSVypocet
            Public VymeriavaciZaklad As Decimal
            Public CiastkaZamestnanec As Decimal
            Public CiastkaZamestnavatel As Decimal
            Public PamDDsOid As Guid
            Public VynimkaPrispevku As String
        End Structure

        ''' <summary>
        ''' Mesiac and Rok are separate Integers alongside the PlatiOD to PlatiDO dates; nothing in
        ''' the structure ties the two together.
        ''' </summary>
        Public Structure PamMzdyVypocetPolozky
            Public Mesiac As Integer
            Public Rok As Integer
            Public MzdovaPolozka As tDefiniciaMzdovaPolozka
            Public Zaklad As Decimal
            Public Ciastka As Decimal
            Public HodinovaSadzba As Boolean
            Public ZMZakladnaCiastka As Decimal
            Public ZMPlanZaObdobie As Decimal
            Public ZMSkutocneZaObdobie As Decimal
            Public ZMPrepocitavat As Boolean
            Public PlatiOD As DateTime
            Public PlatiDO As DateTime
        End Structure

        ''' <summary>
        ''' Days are split into three Decimal bands, up to 3, 4 to 10 and from 11 calendar days, the
        ''' same banding RozdelenaDlhodobaNepritomnostKalendarneDni uses for each of its groups.
        ''' </summary>
        Public Structure PamNemocVypocet
            Public Mesiac As Integer
            Public Rok As Integer
            Public Do3KalDni As Decimal
            Public Od4do10KalDni As Decimal
            Public Od11KalDni As Decimal
            Public DniOd As DateTime
            Public DniDo As DateTime
            Public PracovneDni As Decimal
            Public DruhNepritomnosti As enumDruhNepritomnosti
            Public DennyVZ As Decimal
            Public NahradaPrijmu As Decimal
            Public PokracujucaPN As Boolean
            Public PovodnyDVZ As Decimal
            Public DatPamNepritOd As DateTime
            Public DatPamNepritDo As DateTime
        End Structure

        Public Structure PamRodinaVypocet
            Public Mesiac As Integer
            Public Rok As Integer
            Public DanovyBonus As Boolean
            Public BonusOd As DateTime
            Public BonusDo As DateTime
            Public BonusCiastka As Decimal
            Public PracovnyPomer As tPamPracovnyPomer
            Public Rodina As tPamRodina
            Public VekDietata As Integer
        End Structure

        ''' <summary>
        ''' Holds two parallel sets, suffixed 1 and 2, of a health state with two scope strings;
        ''' ZPUzVypocitane starts False.
        ''' </summary>
        Public Structure PamRozsahSP
            Public ZdravStav1 As enumZdravotnyStav
            Public RozsahPreSP1 As String
            Public RozsahPreZP1 As String
            Public ZdravStav2 As enumZdravotnyStav
            Public RozsahPreSP2 As String
            Public RozsahPreZP2 As String
            Public ZPUzVypocitane As Boolean
        End Structure

        Public Structure PamZrazkyVypocet
            Public Zrazka As Double
            Public ZrazkaOid As Guid
            Public PamMzdyVypocet As tPamMzdyVypocet
        End Structure

#Region "Minimalna mzda"
        ''' <summary>
        ''' The surrounding region only groups lines in the editor and has no effect on the compiled
        ''' type.
        ''' </summary>
        Public Structure PriemerPPU
            Public Riadny As Decimal
            Public Pravdepodobny As Decimal
            Public PriemerRozpocet As Decimal
        End Structure


#End Region

        ''' <summary>
        ''' Eleven groups of three Decimal fields, each split into the same up-to-3, 4-to-10 and
        ''' 11-or-more day bands; Decimal lets a band hold fractional days.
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

        ''' <summary>
        ''' Two separate whole-day counts; their total is not stored, so code that needs it must add
        ''' them.
        ''' </summary>
        Public Structure SubehPracovnehoPomeru
            Public PocetDniSubehu As Integer
            Public pocetDniMimoSubeh As Integer
        End Structure

        ''' <summary>
        ''' Zrazit and Zrazene are kept as separate Decimals, and PoradieRiadku and NacitanePoradie
        ''' are two distinct Integer order fields; Druh is a plain Integer, so any value is
        ''' accepted.
        ''' </summary>
        Public Structure VypocitaneZrazky
            Public Zrazit As Decimal
            Public Zrazene As Decimal
            Public PoradieRiadku As Integer
            Public Naraz As Boolean
            Public Druh As Integer
            Public DatumDorucenia As DateTime
            Public Oid As Guid
            Public ZrazkaAktualnyMesiac As Decimal
            Public NacitanePoradie As Integer
        End Structure

    End Class

End Namespace

' Groups a large set of related values into one value-type record nested in VypocetMzdy: Decimal
' amounts and bases, Integer and Decimal day counts, Boolean flags and a few strings. Every member
' is an auto-implemented property with no logic, validation or dependency on another member.
' Because it is a Structure, assigning it or passing it ByVal copies every property, so a caller
' that changes a copy must write that copy back. A new instance starts with every number at 0,
' every flag False and every string Nothing.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Partial Public Class VypocetMzdy
    Implements IDisposable

    Partial Structure PamMzdyVypocet
        ''' <summary>
        ''' The Decimal type stores base-10 values exactly, so amounts such as 0.10 added many times
        ''' do not pick up the binary rounding error that Double would.
        ''' </summary>
        Property Fond As Decimal
        Property FondDni As Decimal
        Property Sviatky As Decimal
        Property OdpracovaneDni As Decimal
        Property OdpracovaneHodiny As Decimal
        Property PocetHodinDovolenka As Decimal
        Property PocetHodNahrZaSviatok As Decimal
        Property DniNahradaPrijmu As Decimal
        Property PnOsetrovMater As Decimal

        ''' <summary>
        ''' DniOtcovskeBezDavky is an Integer, unlike the Decimal day counts around it, so it cannot
        ''' hold a fractional day such as 0.5.
        ''' </summary>
        Property DniOtcovskeBezDavky As Integer
        Property PriemerNaNahradu As Decimal
        Property PriemerPrekazky80Perc As Decimal
        Property HrubaMzda As Decimal
        Property CistaMzda As Decimal

        Property ZrazkySpolu As Decimal

        ''' <summary>
        ''' The employee and employer amounts are separate properties, and nothing here derives a
        ''' total from them, so each one must be assigned on its own.
        ''' </summary>
        Property DDSZamestnanec As Decimal
        Property DDSZamestnavatel As Decimal
        Property ZdravotnePoistenieZamestnavatel As Decimal
        Property ZdravotnePoistenieZamestnanec As Decimal
        Property ZdravotnePoistenieZamestnanecDividendy As Decimal

        Property NpOdvodZamestnavatel As Decimal
        Property NpOdvodZamestnanec As Decimal
        Property SpOdvodZamestnavatel As Decimal
        Property SpOdvodZamestnanec As Decimal
        Property IpOdvodZamestnavatel As Decimal
        Property IpOdvodZamestnanec As Decimal
        Property PvnOdvodZamestnavatel As Decimal
        Property PfpOdvodZamestnavatel As Decimal
        Property PvnOdvodZamestnanec As Decimal
        Property UpOdvodZamestnavatel As Decimal
        Property GpOdvodZamestnavatel As Decimal
        Property RfsOdvodZamestnavatel As Decimal

        Property VratenePoistneZPredchRokovZamestnanec As Decimal

        Property ZdravotnePoistenieBPDZamestnanec As Decimal
        Property NpOdvodBPDZamestnanec As Decimal
        Property SpOdvodBPDZamestnanec As Decimal
        Property OspOdvodBPDZamestnanec As Decimal
        Property OspOdvodZamestnanec As Decimal
        Property IpOdvodBPDZamestnanec As Decimal
        Property PvnOdvodBPDZamestnanec As Decimal


        Property Dan As Decimal
        Property DanOpravaMinObdobia As Decimal
        Property DanInyStat As Decimal

        ''' <summary>
        ''' An unassigned flag reads False, exactly like a flag that was cleared on purpose, so the
        ''' two cases cannot be told apart.
        ''' </summary>
        Property Uzamknute As Boolean
        Property Prvy As Boolean
        Property ZahranicnaLegislativa As Boolean
        ''' <summary>
        ''' ManualneZmenene is Nothing until it is assigned, so readers must handle Nothing as well
        ''' as an empty string.
        ''' </summary>
        Property ManualneZmenene As String
        Property PrispevokSOLLATRA As Decimal

        ''' <summary>
        ''' Each base is stored independently of the amount computed from it, so changing a base
        ''' here does not update the matching amount.
        ''' </summary>
        Property VymeriavaciZakladZP As Decimal
        Property VymeriavaciZakladZPztel As Decimal
        Property VymeriavaciZakladZPDividendy As Decimal
        Property OstatneZrazky As Decimal
        Property VymeriavaciZakladNPZamestnanec As Decimal
        Property VymerZakladNPZamestnavatel As Decimal
        Property VymeriavaciZakladSPZamestnanec As Decimal
        Property VZOspZamestnanec As Decimal
        Property VymerZakladSPZamestnavatel As Decimal
        Property VymeriavaciZakladIPZamestnanec As Decimal
        Property VymerZakladIPZamestnavatel As Decimal
        Property VymeriavaciZakladPvnZamestnanec As Decimal
        Property VymerZakladPvNZamestnavatel As Decimal
        Property VymerZakladPFPZamestnavatel As Decimal
        Property VymerZakladUPZamestnavatel As Decimal
        Property VymerZakladGPZamestnavatel As Decimal
        Property VymerZakladRFSZamestnavatel As Decimal
        Property VymeriavaciZakladDane As Decimal
        Property Zalohy As Decimal

        Property CenaPrace As Decimal

        ''' <summary>
        ''' PocDni, PocDniStrajku, DniObdPar26 and VynimkaVZ are Integers, so they hold only whole
        ''' numbers, unlike the Decimal day fields elsewhere in the structure.
        ''' </summary>
        Property PocDni As Integer
        Property PocDniStrajku As Integer
        Property DniObdPar26 As Integer
        Property VynimkaVZ As Integer
        ''' <summary>
        ''' RozsahSP, like the other String members, holds Nothing in a new instance.
        ''' </summary>
        Property RozsahSP As String
        Property ZakladMesacnejDane As Decimal
        Property DanovyBonus As Decimal
        Property HrubaMzdaBezPrispevkuUP As Decimal

        Property RocNarokDovTyzdne As Decimal
        Property DovolenkaZostatokMinRok As Decimal
        Property DovolenkaNarok As Decimal
        Property DodatocnaDovolenka As Decimal

        Property ZaklVymeraDovTyzdne As Decimal
        Property DovolenkaCerpanie As Decimal
        Property DovolenkaDniAktMes As Decimal
        Property DovolenkaPreplatene As Decimal

        Property NepritomnostKratenieDovA As Decimal
        Property NepritomnostKratenieDovB As Decimal
        Property NepritomnostKratenieDovC As Decimal
        Property DovolenkaKratene As Decimal
        Property DovolenkaZostatok As Decimal

        Property DennyVymeriavaciZaklad As Decimal
        Property PocetDniNemocenskehoPoistenia As Decimal
        Property ZamestnanecCeleMeno As String

        Property NepravidelnyPrijem As Boolean
        Property Dohodar As Boolean

        ''' <summary>
        ''' AktDVZ_VZ and AktDVZ_Dni are stored separately, so nothing keeps them consistent when
        ''' only one of them is changed.
        ''' </summary>
        Property AktDVZ_VZ As Decimal
        Property AktDVZ_Dni As Decimal

        Property NpOdvodZamestnanecDividendy As Decimal
        Property SpOdvodZamestnanecDividendy As Decimal
        Property IpOdvodZamestnanecDividendy As Decimal
        Property PvnOdvodZamestnanecDividendy As Decimal
        Property KalendarneDniDoPN As Decimal
        Property OdpracovaneHodDoPN As Decimal
        Property Paragraf As Decimal
        Property SprevadzanieClenaRodiny As Decimal
        Property SprevadzClenaRod14dni As Decimal
        Property SprevadzanieCRDni14dni As Decimal
        Property SCRCerpanieDni As Decimal
        Property SCRCerpanieDni14dni As Decimal

        Property PracovneVolnoSnahradou As Decimal
        Property PracovneVolnoCerpanieDni As Decimal

        Property NezdanitelnaSumaNaDanovnika As Decimal
        Property OPZP As Decimal
        'fix ak presiahol DLNO, akumulovala sa strata z DP a zároveň je príjem nepravidelný
        Property PrekrMaxPreDLNO As Boolean
        ''' <summary>
        ''' DovolenkaNarokZadane is a separate property from DovolenkaNarok, and setting one leaves
        ''' the other unchanged.
        ''' </summary>
        Property DovolenkaNarokZadane As Decimal

        'TRUE ak je začiatok mesiaca <> začiatok roka a zároveň je koniec <> koniec roka
        Property TiezZaraditDoPrilVykazuSP As Boolean
        ''' <summary>
        ''' The structure sets neither this flag nor TiezZaraditDoPrilVykazuSP from any other
        ''' member, so each one must be assigned explicitly.
        ''' </summary>
        Property TiezZaraditDoPrilVykazuZP As Boolean
        ''' <summary>
        ''' PlanovanyDennyFond and MaterskaDovolenka, like every other member, start at 0 in a new
        ''' instance until they are assigned.
        ''' </summary>
        Property PlanovanyDennyFond As Decimal
        Property MaterskaDovolenka As Decimal
    End Structure
End Class

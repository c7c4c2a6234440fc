' Declares the private storage of a structure nested inside the partial class, made of Decimal
' amounts, Integer counts, Boolean flags, String text, one Date and one enumeration value, with no
' logic of its own. PamMzdyVypocet is a Structure, so assigning an instance to another variable or
' passing it ByVal copies the field values, and a change made through that copy does not reach the
' original. Option Strict On turns off implicit narrowing conversions, so moving a Decimal result
' into one of the Integer fields here needs an explicit conversion.
Option Strict On
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data.Mzdy
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam
Partial Public Class VypocetMzdy
    Implements IDisposable

    Partial Public Structure PamMzdyVypocet

        ''' <summary>
        ''' In a new or default instance every Decimal field starts at 0 and every Integer field at
        ''' 0, so code that reads a field before anything is assigned gets zero, never Nothing.
        ''' </summary>
        Private _Fond As Decimal
        Private _FondDni As Decimal
        Private _Sviatky As Decimal
        Private _OdpracovaneDni As Decimal
        Private _OdpracovaneHodiny As Decimal
        Private _PocetHodinDovolenka As Decimal
        Private _PocetHodNahrZaSviatok As Decimal
        Private _DniNahradaPrijmu As Decimal
        Private _PnOsetrovMater As Decimal
        ''' <summary>
        ''' _DniOtcovskeBezDavky is Integer while its neighbours are Decimal, so it cannot keep a
        ''' fraction. Filling it from a Decimal needs CInt or a similar conversion, which rounds
        ''' halves to the nearest even number: 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Private _DniOtcovskeBezDavky As Integer
        Private _PriemerNaNahradu As Decimal
        Private _PriemerPrekazky80Perc As Decimal

        ''' <summary>
        ''' Some trailing tags in this group appear on more than one field, for example on
        ''' _HrubaMzda and _CistaMzda, so a tag does not identify a single field.
        ''' </summary>
        Private _HrubaMzda As Decimal 'zi509_1
        Private _CistaMzda As Decimal 'zi509_1
        Private _ZrazkySpolu As Decimal 'zi510
        Private _DDSZamestnanec As Decimal 'zi511
        Private _DDSZamestnavatel As Decimal 'zi512
        Private _ZdravotnePoistenieZamestnavatel As Decimal 'zi513
        Private _ZdravotnePoistenieZamestnanec As Decimal 'zi514
        Private _ZdravotnePoistenieZamestnanecDividendy As Decimal 'zi514
        Private _NpOdvodZamestnavatel As Decimal
        Private _NpOdvodZamestnanec As Decimal
        Private _SpOdvodZamestnavatel As Decimal 'zi516_2
        Private _SpOdvodZamestnanec As Decimal 'zi516_2
        Private _IpOdvodZamestnavatel As Decimal 'zi516_3
        Private _IpOdvodZamestnanec As Decimal 'zi516_3
        Private _PvnOdvodZamestnavatel As Decimal 'zi516_4
        Private _PfpOdvodZamestnavatel As Decimal 'zi516_5
        Private _PvnOdvodZamestnanec As Decimal 'zi516_4
        Private _UpOdvodZamestnavatel As Decimal 'zi519
        Private _GpOdvodZamestnavatel As Decimal 'neoblogovana veliciny (info o masmedia)
        Private _RfsOdvodZamestnavatel As Decimal 'zi5178 (Rezervny Fond Solidarity)
        Private _VratenePoistneZPredchRokovZamestnanec As Decimal

        Private _ZdravotnePoistenieBPDZamestnanec As Decimal
        Private _NpOdvodBPDZamestnanec As Decimal
        Private _SpOdvodBPDZamestnanec As Decimal
        Private _OspOdvodBPDZamestnanec As Decimal 'zi5171
        Private _OspOdvodZamestnanec As Decimal 'zi5171
        Private _IpOdvodBPDZamestnanec As Decimal
        Private _PvnOdvodBPDZamestnanec As Decimal

        Private _Dan As Decimal
        Private _DanOpravaMinObdobia As Decimal
        Private _DanInyStat As Decimal
        ''' <summary>
        ''' These three flags start as False in a default instance, so a fresh structure reads as
        ''' none of them being set.
        ''' </summary>
        Private _Uzamknute As Boolean
        Private _Prvy As Boolean
        Private _ZahranicnaLegislativa As Boolean
        ''' <summary>
        ''' _ManualneZmenene is a String and defaults to Nothing rather than to a zero-length
        ''' string, so code reading it must handle Nothing. String.IsNullOrEmpty treats both cases
        ''' alike.
        ''' </summary>
        Private _ManualneZmenene As String
        Private _PrispevokSOLLATRA As Decimal

        Private _VymeriavaciZakladZP As Decimal
        Private _VymeriavaciZakladZPztel As Decimal
        Private _VymeriavaciZakladZPDividendy As Decimal
        Private _OstatneZrazky As Decimal
        Private _VymeriavaciZakladNPZamestnanec As Decimal
        Private _VymerZakladNPZamestnavatel As Decimal
        Private _VymeriavaciZakladSPZamestnanec As Decimal
        Private _VZOspZamestnanec As Decimal
        Private _VymerZakladSPZamestnavatel As Decimal
        Private _VymeriavaciZakladIPZamestnanec As Decimal
        Private _VymerZakladIPZamestnavatel As Decimal
        Private _VymeriavaciZakladPvnZamestnanec As Decimal
        Private _VymerZakladPvNZamestnavatel As Decimal
        Private _VymerZakladPFPZamestnavatel As Decimal
        Private _VymerZakladUPZamestnavatel As Decimal
        Private _VymerZakladGPZamestnavatel As Decimal
        Private _VymerZakladRFSZamestnavatel As Decimal
        Private _VymeriavaciZakladDane As Decimal

        Private _Zalohy As Decimal

        Private _CenaPrace As Decimal
        ''' <summary>
        ''' These counts are Integer. Under Option Strict On, arithmetic that yields Decimal must be
        ''' converted explicitly before it is stored in them.
        ''' </summary>
        Private _PocDni As Integer
        Private _PocDniStrajku As Integer
        Private _DniObdPar26 As Integer
        Private _VynimkaVZ As Integer
        ''' <summary>
        ''' _RozsahSP is the second String field, and it also starts as Nothing.
        ''' </summary>
        Private _RozsahSP As String
        Private _ZakladMesacnejDane As Decimal
        Private _DanovyBonus As Decimal
        Private _HrubaMzdaBezPrispevkuUP As Decimal
        Private _RocNarokDovTyzdne As Decimal
        Private _DovolenkaZostatokMinRok As Decimal
        Private _DovolenkaNarok As Decimal
        Private _DodatocnaDovolenka As Decimal
        Private _ZaklVymeraDovTyzdne As Decimal
        Private _DovolenkaCerpanie As Decimal
        Private _DovolenkaPreplatene As Decimal
        Private _NepritomnostKratenieDovA As Decimal
        Private _NepritomnostKratenieDovB As Decimal
        Private _NepritomnostKratenieDovC As Decimal
        Private _DovolenkaKratene As Decimal
        Private _DovolenkaZostatok As Decimal
        Private _DennyVymeriavaciZaklad As Decimal
        Private _PravdepodobnyDVZ As Decimal
        Private _PocetDniNemocenskehoPoistenia As Decimal
        Private _ZamestnanecCeleMeno As String
        Private _OdvodyNepravidelnyPrijem As Integer
        Private _RokNepravid_6 As Integer
        Private _MesiacNepravid_6 As Integer

        Private _NepravidelnyPrijem As Boolean
        Private _Dohodar As Boolean

        ''' <summary>
        ''' Three fields share one declaration line, but each has its own storage and starts at zero
        ''' independently of the others.
        ''' </summary>
        Private _KalendarneDniCelkom2 As Decimal, _VyluceneKalendarneDni2 As Decimal, _VymeriavaciZaklad2 As Decimal

        Private _AktDVZ_VZ As Decimal
        Private _AktDVZ_Dni As Decimal

        Private _NpOdvodZamestnanecDividendy As Decimal
        Private _SpOdvodZamestnanecDividendy As Decimal
        Private _IpOdvodZamestnanecDividendy As Decimal
        Private _PvnOdvodZamestnanecDividendy As Decimal

        Private _KalendarneDniDoPN As Decimal, _OdpracovaneHodDoPN As Decimal
        Private _Paragraf As Decimal
        Private _SprevadzanieClenaRodiny As Decimal

        Private _SCRCerpanieDni As Decimal
        Private _PracovneVolnoSnahradou As Decimal
        Private _PracovneVolnoCerpanieDni As Decimal

        Private _NezdanitelnaSumaNaDanovnika As Decimal
        Private _OPZP As Decimal
        Private _PrekrMaxPreDLNO As Boolean
        Private _DovolenkaNarokZadane As Decimal
        Private _TiezZaraditDoPrilVykazuSP As Boolean
        Private _TiezZaraditDoPrilVykazuZP As Boolean
        Private _PlanovanyDennyFond As Decimal
        Private _MaterskaDovolenka As Decimal
        Private _OtcovskeMaterske As Decimal
        Private _OtcovskeBezDavky As Decimal
        Private _Otcovske_Materske As Integer
        Private _VymeskaneHodiny As Decimal
        Private _DniNemPoistSpoluZaPracPomery As Integer
        Private _DniZdravotnePoistenie As Integer

        ''' <summary>
        ''' [Decimal] in brackets is the escaped-identifier form of the same System.Decimal type, so
        ''' these two fields behave exactly like the plain Decimal fields.
        ''' </summary>
        Private _PrepRocMaxDniPlateneVolno As [Decimal]
        Private _PrepRocMaxDniSCR As [Decimal]
        Private _NadcasHodEvidencia As Decimal
        Private _OslobodeneZP13Plat As Decimal
        Private _OslobodeneZP14Plat As Decimal

        Private _VymeriavaciZakladPreDB As Decimal
        ''' <summary>
        ''' _SposobVypoctuDB is an enumeration, so a default instance holds the underlying value 0.
        ''' That value is whichever member is defined as 0, or an unnamed 0 if the enumeration
        ''' defines no such member.
        ''' </summary>
        Private _SposobVypoctuDB As enumSposobVypoctuDB
        Private _PocetDetiPreDB As Integer
        Private _PovodnyVypocetDB As Decimal
        Private _NovyDBmaxCiastky As Decimal
        Private _NovyDBzCZD As Decimal

        Private _DopocetDoMinPreZPZnec As Decimal
        Private _ZamesSutazZdanena As Decimal
        Private _VZSocPoistZtelPotravin As Decimal
        Private _NpOdvodZamestnavatelPot As Decimal
        Private _SpOdvodZamestnavatelPot As Decimal
        Private _IpOdvodZamestnavatelPot As Decimal
        Private _PvnOdvodZamestnavatelPot As Decimal
        Private _PfpOdvodZamestnavatelPot As Decimal
        Private _RfsOdvodZamestnavatelPot As Decimal

        ''' <summary>
        ''' These Boolean fields also start as False until code sets them.
        ''' </summary>
        Private _OtcovskePlatiSP As Boolean
        Private _OtcovskeNepravidelny As Boolean
        ''' <summary>
        ''' Date is a value type, so _OtcovskeNepravidDatum starts as Date.MinValue instead of
        ''' Nothing. Code that needs to recognise an unset date has to compare the field against
        ''' that value.
        ''' </summary>
        Private _OtcovskeNepravidDatum As Date

    End Structure

End Class
End Namespace

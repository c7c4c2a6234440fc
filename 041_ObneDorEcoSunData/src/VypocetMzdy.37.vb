Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class VypocetMzdy
    Implements IDisposable

    Partial Public Structure PamMzdyVypocet

        ''' <summary>
        ''' All members are plain auto-properties of a structure, so assigning one value to another
        ''' variable copies every field. A change made through one copy is not seen in the other. A
        ''' new value starts with Decimal and Integer fields at zero, Boolean at False, String at
        ''' Nothing and DateTime at DateTime.MinValue.
        ''' </summary>
        Public Property Fond As Decimal

        Public Property FondDni As Decimal

        Public Property Sviatky As Decimal


        Public Property OdpracovaneDni As Decimal

        Public Property OdpracovaneHodiny As Decimal


        Public Property PocetHodinDovolenka As Decimal

        ''' <summary>
        ''' Počet hodín nahradného voľna za sviatok
        ''' </summary>
        Public Property PocetHodNahrZaSviatok As Decimal

        ''' <summary>
        ''' Dni nahrada príjmu
        ''' </summary>
        Public Property DniNahradaPrijmu As Decimal

        ''' <summary>
        ''' Počet dní pre ošetrovanie člena rodiny
        ''' </summary>
        Public Property PnOsetrovMater As Decimal

        ''' <summary>
        ''' Počet dní pre otcovské bez nárokku na dávku
        ''' </summary>
        Public Property DniOtcovskeBezDavky As Integer


        ''' <summary>
        ''' Priemerný zárobok na náhradu
        ''' </summary>
        Public Property PriemerNaNahradu As Decimal

        ''' <summary>
        ''' Priemerný príjem pri prekážkach v práci 80%
        ''' </summary>
        Public Property PriemerPrekazky80Perc As Decimal


        Public Property HrubaMzda As Decimal

        Public Property CistaMzda As Decimal

        Public Property ZrazkySpolu As Decimal


        Public Property DDSZamestnanec As Decimal

        Public Property DDSZamestnavatel As Decimal


        Public Property ZdravotnePoistenieZamestnavatel As Decimal

        Public Property ZdravotnePoistenieZamestnanec As Decimal
        ''' <summary>
        ''' Zrazky zo stiahnutých dividend
        ''' </summary>
        Public Property ZdravotnePoistenieZamestnanecDividendy As Decimal


        Public Property NpOdvodZamestnavatel As Decimal

        Public Property NpOdvodZamestnanec As Decimal

        Public Property SpOdvodZamestnavatel As Decimal

        Public Property SpOdvodZamestnanec As Decimal

        Public Property IpOdvodZamestnavatel As Decimal

        Public Property IpOdvodZamestnanec As Decimal


        Public Property PvnOdvodZamestnavatel As Decimal


        Public Property PfpOdvodZamestnavatel As Decimal


        Public Property PvnOdvodZamestnanec As Decimal


        Public Property UpOdvodZamestnavatel As Decimal

        Public Property GpOdvodZamestnavatel As Decimal

        Public Property RfsOdvodZamestnavatel As Decimal

        ''' <summary>
        ''' Vrátené poistné z prev. rokov
        ''' </summary>
        Public Property VratenePoistneZPredchRokovZamestnanec As Decimal


        ''' <summary>
        ''' Zdravotne poistenie z bonusu k prémii
        ''' </summary>
        Public Property ZdravotnePoistenieBPDZamestnanec As Decimal

#Region "BPD"
        ''' <summary>
        ''' Zrazka za poistenie NP z bonusu k prémii
        ''' </summary>
        Public Property NpOdvodBPDZamestnanec As Decimal

        ''' <summary>
        ''' Zrazka za poistenie SP z bonusu k prémii
        ''' </summary>
        Public Property SpOdvodBPDZamestnanec As Decimal

        ''' <summary>
        ''' Zrazka za poistenie do OSP z bonusu k prémii
        ''' </summary>
        Public Property OspOdvodBPDZamestnanec As Decimal


        ''' <summary>
        ''' Zrazka za poistenie OSP zamestnanca mesačne
        ''' </summary>
        Public Property OspOdvodZamestnanec As Decimal

        ''' <summary>
        ''' Zrazka za poistenie IP z bonusu k prémii
        ''' </summary>
        Public Property IpOdvodBPDZamestnanec As Decimal

        ''' <summary>
        ''' Zrazka za poistenie PvN z bonusu k prémii
        ''' </summary>
        Public Property PvnOdvodBPDZamestnanec As Decimal
#End Region

        ''' <summary>
        ''' Daň
        ''' </summary>
        Public Property Dan As Decimal

        ''' <summary>
        ''' This is a separate Decimal from Dan. No member here keeps the two in step.
        ''' </summary>
        Public Property DanOpravaMinObdobia As Decimal

        ''' <summary>
        ''' Dan za príjmy v iných štátoch
        ''' </summary>
        Public Property DanInyStat As Decimal


        ''' <summary>
        ''' Výsledok Uzamknuté, True znamená že sa položka už neprepočítava manuálnymi výpočtami, až keď sa odomkne. False znamená, že je možné položku zamknúť, ale nezamknutá sa prepočítava aj automatickými výpočtami.
        ''' </summary>
        Public Property Uzamknute As Boolean

        ''' <summary>
        ''' Prvy - TRUE predstavuje pracovny pomer, kedze existujem len ja
        ''' </summary>
        Public Property Prvy As Boolean

        ''' <summary>
        ''' Defaults to False on a new value.
        ''' </summary>
        Public Property ZahranicnaLegislativa As Boolean


        ''' <summary>
        ''' A String field defaults to Nothing, so readers must allow for Nothing as well as for
        ''' text.
        ''' </summary>
        Public Property ManualneZmenene As String


        Public Property PrispevokSOLLATRA As Decimal


        Public Property VymeriavaciZakladZP As Decimal


        Public Property VymeriavaciZakladZPztel As Decimal

        ''' <summary>
        ''' Zdravotne VZ len z dividend
        ''' </summary>
        Public Property VymeriavaciZakladZPDividendy As Decimal


        ''' <summary>
        ''' Ostatné zrážky (exekúcie)
        ''' </summary>
        Public Property OstatneZrazky As Decimal


        ''' <summary>
        ''' Vymeriavací základ na nemocenské poistenie zamestnanca
        ''' </summary>
        Public Property VymeriavaciZakladNPZamestnanec As Decimal

        ''' <summary>
        ''' Employer-side bases use the shorter VymerZaklad prefix, while employee-side bases use
        ''' VymeriavaciZaklad. A search by one prefix misses the other side.
        ''' </summary>
        Public Property VymerZakladNPZamestnavatel As Decimal

        ''' <summary>
        ''' Vymeriavací základ na poistenie na starobné zamestnanca
        ''' </summary>
        Public Property VymeriavaciZakladSPZamestnanec As Decimal


        ''' <summary>
        ''' This base uses a third prefix, VZ, so it is missed by searches on either
        ''' VymeriavaciZaklad or VymerZaklad.
        ''' </summary>
        Public Property VZOspZamestnanec As Decimal

        Public Property VymerZakladSPZamestnavatel As Decimal

        ''' <summary>
        ''' Vymeriavací základ na poistenie v invalidite zamestnanca
        ''' </summary>
        Public Property VymeriavaciZakladIPZamestnanec As Decimal

        Public Property VymerZakladIPZamestnavatel As Decimal


        ''' <summary>
        ''' Vymeriavací základ na poistenie v nezamestnanosti zamestnanca
        ''' </summary>
        Public Property VymeriavaciZakladPvnZamestnanec As Decimal
        Public Property VymerZakladPvNZamestnavatel As Decimal

        Public Property VymerZakladPFPZamestnavatel As Decimal

        Public Property VymerZakladUPZamestnavatel As Decimal

        Public Property VymerZakladGPZamestnavatel As Decimal

        Public Property VymerZakladRFSZamestnavatel As Decimal


        ''' <summary>
        ''' Vymeriavací základ zo mzdy po odpočítaní poistného
        ''' </summary>
        Public Property VymeriavaciZakladDane As Decimal

        Public Property Zalohy As Decimal

        ''' <summary>
        ''' Cena práce
        ''' </summary>
        Public Property CenaPrace As Decimal

        ''' <summary>
        ''' Integer day counts hold whole days only. FondDni and OdpracovaneDni are Decimal and can
        ''' carry fractions, so adding the two kinds together mixes whole and fractional days.
        ''' </summary>
        Public Property PocDni As Integer

        Public Property PocDniStrajku As Integer


        Public Property DniObdPar26 As Integer


        Public Property VynimkaVZ As Integer

        ''' <summary>
        ''' Rozsah, ak virtualny pomer bere sociálne poistenie
        ''' </summary>
        Public Property RozsahSP As String

        ''' <summary>
        ''' Základ dane z valcu Mesačná daň
        ''' </summary>
        Public Property ZakladMesacnejDane As Decimal

        Public Property DanovyBonus As Decimal

        ''' <summary>
        ''' Súčet položiek za ktoré platí UP
        ''' </summary>
        Public Property HrubaMzdaBezPrispevkuUP As Decimal


        Public Property RocNarokDovTyzdne As Decimal
#Region "Dovolenka"

        Public Property DovolenkaZostatokMinRok As Decimal

        Public Property DovolenkaNarok As Decimal


        ''' <summary>
        ''' Dovolenka navyše
        ''' </summary>
        Public Property DodatocnaDovolenka As Decimal

        ''' <summary>
        ''' Zakladna vymera na 1 tyzden
        ''' </summary>
        Public Property ZaklVymeraDovTyzdne As Decimal

        ''' <summary>
        ''' Čerpaná dovolenka
        ''' </summary>
        Public Property DovolenkaCerpanie As Decimal

        ''' <summary>
        ''' Na prepočet príspevkov z CPP
        ''' </summary>
        Public Property DovolenkaDniAktMes As Decimal

        ''' <summary>
        ''' Preplatená dovolenka
        ''' </summary>
        Public Property DovolenkaPreplatene As Decimal

        ''' <summary>
        ''' Kratenie dovolenky za nepritomnost ZPS
        ''' </summary>
        Public Property NepritomnostKratenieDovA As Decimal


        ''' <summary>
        ''' Kratenie dovolenky za nepritomnost nemocenske
        ''' </summary>
        Public Property NepritomnostKratenieDovB As Decimal

        ''' <summary>
        ''' Kratenie dovolenky za nepritomnost PPS
        ''' </summary>
        Public Property NepritomnostKratenieDovC As Decimal

        ''' <summary>
        ''' Kratenie dovolenky za nepritomnost
        ''' </summary>
        Public Property DovolenkaKratene As Decimal

        ''' <summary>
        ''' Zostatok dovolenky
        ''' </summary>
        Public Property DovolenkaZostatok As Decimal

#End Region
        Public Property DennyVymeriavaciZaklad As Decimal

        Public Property PocetDniNemocenskehoPoistenia As Decimal
#Region "DoPVSP"

        ''' <summary>
        ''' Defaults to Nothing until assigned, like every String field in this structure.
        ''' </summary>
        Public Property ZamestnanecCeleMeno As String

        Public Property NepravidelnyPrijem As Boolean

        Public Property Dohodar As Boolean
#End Region
        Public Property AktDVZ_VZ As Decimal

        Public Property AktDVZ_Dni As Decimal

#Region "Uprava Odviedkov za dividendy"


        Public Property NpOdvodZamestnanecDividendy As Decimal

        Public Property SpOdvodZamestnanecDividendy As Decimal


        Public Property IpOdvodZamestnanecDividendy As Decimal


        Public Property PvnOdvodZamestnanecDividendy As Decimal

#End Region

        Public Property KalendarneDniDoPN As Decimal

        Public Property OdpracovaneHodDoPN As Decimal

        Public Property Paragraf As Decimal


        Public Property SprevadzanieClenaRodiny As Decimal

        ''' <summary>
        ''' Dni sprevadzanie člena rodiny 14dni pri 1 rodicovi
        ''' </summary>
        Public Property SprevadzClenaRod14dni As Decimal

        ''' <summary>
        ''' Zostavajuce dni do konca kalendarneho mesiaca dostupne na sprevadzanie clena rodiny 14dni pri 1 rodicovi
        ''' </summary>
        Public Property SprevadzanieCRDni14dni As Decimal


        Public Property SCRCerpanieDni As Decimal

        Public Property SCRCerpanieDni14dni As Decimal

        Public Property PracovneVolnoSnahradou As Decimal

        Public Property PracovneVolnoCerpanieDni As Decimal

        Public Property NezdanitelnaSumaNaDanovnika As Decimal

        Public Property OPZP As Decimal

        ''' <summary>
        ''' Prekročenie max. počtu dní a hodín mimo DLNO
        ''' </summary>
        Public Property PrekrMaxPreDLNO As Boolean

        Public Property DovolenkaNarokZadane As Decimal

        ''' <summary>
        ''' Defaults to False, so a new value is left out until this is set.
        ''' </summary>
        Public Property TiezZaraditDoPrilVykazuSP As Boolean
        ''' <summary>
        ''' Defaults to False, like the flag above, and is set independently of it.
        ''' </summary>
        Public Property TiezZaraditDoPrilVykazuZP As Boolean


        Public Property PlanovanyDennyFond As Decimal

        ''' <summary>
        ''' Materska dovolenka
        ''' </summary>
        Public Property MaterskaDovolenka As Decimal

        ''' <summary>
        ''' Aktuálne dni na otcovské a materskú (sem zahrieame len v aktuálnom mesiaci odpracované)
        ''' </summary>
        Public Property OtcovskeMaterske As Decimal


        ''' <summary>
        ''' OtcovskeBezDavky is a Decimal field separate from the Integer DniOtcovskeBezDavky.
        ''' Writing one does not update the other.
        ''' </summary>
        Public Property OtcovskeBezDavky As Decimal

        ''' <summary>
        ''' Otcovske_Materske differs from OtcovskeMaterske only by the underscore, and it is an
        ''' Integer, not a Decimal. They are separate fields, so setting one leaves the other
        ''' unchanged.
        ''' </summary>
        Public Property Otcovske_Materske As Integer

        Public Property VymeskaneHodiny As Decimal

        ''' <summary>
        ''' This is an Integer, while PocetDniNemocenskehoPoistenia is a Decimal. The two do not
        ''' share a type, so comparing or moving values between them needs a conversion.
        ''' </summary>
        Public Property DniNemPoistSpoluZaPracPomery As Integer


        ''' <summary>
        ''' Whole days only, as an Integer.
        ''' </summary>
        Public Property DniZdravotnePoistenie As Integer


        ''' <summary>
        ''' Roční dni na ispreplácanie formou plateneho volna
        ''' </summary>
        Public Property PrepRocMaxDniPlateneVolno As Decimal

        ''' <summary>
        ''' Roční dni na sprevadzanie člena rodiny
        ''' </summary>
        Public Property PrepRocMaxDniSCR As Decimal

        ''' <summary>
        ''' Roční dni na sprevadzanie člena rodiny 14 dni
        ''' </summary>
        Public Property PrepRocMaxDniSCR14dni As Decimal


        Public Property NadcasHodEvidencia As Decimal

        Public Property OslobodeneZP13Plat As Decimal

        Public Property OslobodeneZP14Plat As Decimal

        ''' <summary>
        ''' Suma dosadeny VZ z formularov
        ''' </summary>
        Public Property VymeriavaciZakladPreDB As Decimal

        ''' <summary>
        ''' An enum field that is never assigned holds the value 0, whether or not
        ''' enumSposobVypoctuDB defines a member with that value.
        ''' </summary>
        Public Property SposobVypoctuDB As enumSposobVypoctuDB

        Public Property PocetDetiPreDB As Integer

        Public Property PovodnyVypocetDB As Decimal

        Public Property NovyDBmaxCiastky As Decimal

        Public Property NovyDBzCZD As Decimal

        Public Property DopocetDoMinPreZPZnec As Decimal

        Public Property ZamesSutazZdanena As Decimal

        ''' <summary>
        ''' VZ z formulara z textovej kartoteky aj pre preplatok potravin
        ''' </summary>
        Public Property VZSocPoistZtelPotravin As Decimal


#Region "Odvody cez preplatky potravin"
        Public Property NpOdvodZamestnavatelPot As Decimal

        Public Property SpOdvodZamestnavatelPot As Decimal

        Public Property IpOdvodZamestnavatelPot As Decimal

        Public Property PvnOdvodZamestnavatelPot As Decimal

        Public Property PfpOdvodZamestnavatelPot As Decimal

        Public Property RfsOdvodZamestnavatelPot As Decimal
#End Region

#Region "Odvody a VZ špeciálne pre otcovské"


        ''' <summary>
        ''' Ak sú splnené podmienky nároku na PN, dostane VZ pre odvody na celý VZ a o odvodené sa zníži na zamestnávateľovi
        ''' </summary>
        Public Property OtcovskePlatiSP As Boolean

#End Region

#Region "Nepravidelna mzda"
        ''' <summary>
        ''' Defaults to False. OtcovskeNepravidDatum holds DateTime.MinValue until it is set.
        ''' </summary>
        Public Property OtcovskeNepravidelny As Boolean

        ''' <summary>
        ''' DateTime is a value type and cannot be Nothing. An unset date reads as
        ''' DateTime.MinValue, so that value is how an unfilled date shows up.
        ''' </summary>
        Public Property OtcovskeNepravidDatum As DateTime

        ''' <summary>
        ''' OdpracHodiny2 is a field apart from OdpracovaneHodiny. Filling one does not fill the
        ''' other.
        ''' </summary>
        Public Property OdpracHodiny2 As Decimal

        ''' <summary>
        ''' OdpracDni2 is a field apart from OdpracovaneDni, and it is Decimal like that field.
        ''' </summary>
        Public Property OdpracDni2 As Decimal
#End Region

#Region "Prekážka v práci - vyplácanie zrazanej dovolenky"

        ''' <summary>
        ''' Prekážka v práci vyplácanie nezrážanej dovolenky
        ''' </summary>
        Public Property PrecerpanaDovolenka As Decimal

        ''' <summary>
        ''' Prekážka v práci vyplácanie zrazenej dovolenky
        ''' </summary>
        Public Property PrecerpanaDovZrazene As Decimal

#End Region
        ''' <summary>
        ''' Defaults to False on a new value.
        ''' </summary>
        Public Property OOP_StudentDochodca As Boolean

        Public Property KalendarneDniCelkom2 As Decimal

        Public Property VyluceneKalendarneDni2 As Decimal

        Public Property VymeriavaciZaklad2 As Decimal

#Region "Kumulativna výnimka z výpočtu čistej mzdy v období odvodov"
        ''' <summary>
        ''' Integer, unlike most amounts here. Assigning a Decimal to it under Option Strict Off
        ''' rounds silently, using banker's rounding.
        ''' </summary>
        Public Property PovodneOdvodNepravidelnyPrijem As Integer


        ''' <summary>
        ''' Integer as well, so the same silent rounding applies when a Decimal is assigned.
        ''' </summary>
        Public Property OdvodyNepravidelnyPrijem As Integer


        ''' <summary>
        ''' As with the other dates here, an unset value reads as DateTime.MinValue, not Nothing.
        ''' </summary>
        Public Property PoslednyDatumKPC As DateTime

        Public Property KumulativneHodinyKPC As Decimal


        Public Property KumulatinveCiastkaKPC As Decimal

#End Region
#Region "Nepravidelná mzda."

        ''' <summary>
        ''' RokNepravid_6 and MesiacNepravid_6 are two plain Integers, both zero when unset. Nothing
        ''' here checks that they form a valid year and month.
        ''' </summary>
        Public Property RokNepravid_6 As Integer

        Public Property MesiacNepravid_6 As Integer
#End Region

#Region "Čerpanie nároku na prídavok podľa § 13a ZoSP"

        ''' <summary>
        ''' Poistenie od. Pre zistenie, či pri čerpaní prídavky bol skutočne zamestnanec počas mesiaca zamestnaný aj od začiatku mesiaca, aby bol postihnutý výnimkou z toho, že pracuje cez mesiac v 1 mesiači v iných štátoch EÚ a má nárok iba v 1 z tých štátov
        ''' </summary>
        Public Property PoistenieOd As DateTime

        ''' <summary>
        ''' Poistenie do. Pre zistenie, či pri čerpaní prídavky bol skutočne zamestnanec počas mesiaca zamestnaný aj do konca mesiaca, aby bol postihnutý výnimkou z toho, že pracuje cez mesiac v 1 mesiači v iných štátoch EÚ a má nárok iba v 1 z tých štátov
        ''' </summary>
        Public Property PoistenieOdKoniec As DateTime

#End Region

        ''' <summary>
        ''' Defaults to False on a new value.
        ''' </summary>
        Public Property NejdeDoVykazuZP As Boolean

        ''' <summary>
        ''' This is a whole-day Integer count, unlike the Decimal day fields.
        ''' </summary>
        Public Property PracDniPrePracUrazMaterske As Integer

        Public Property PravdepodobnyDVZ As Decimal

        Public Property HodNahrPrijmuPracovne As Decimal


    End Structure


End Class

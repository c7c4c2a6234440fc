' Defines the stored payroll-calculation record for one year and month, which XPO maps to the
' tPamMzdyVypocet table through the UnitOfWorkEcoSun session passed to the constructor. Each
' stored value sits in a private backing field and is written through SetPropertyValue, so XPO
' sees every change and saves the record with its unit of work. Two read-only totals are not
' stored. They are derived from the other columns by PersistentAlias expressions: the employee's
' combined insurance contributions and the net income-tax payment. Grid and caption behaviour come
' from the ShowInGrid, DXDisplayName and GroupField attributes, and the STR_ constants supply the
' group captions.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Vypočítaná mzda", "Vypočítané mzdy")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<Aplikacia(eAplikaciaTyp.Mzdy)>
<Persistent("tPamMzdyVypocet")>
Partial Public Class tPamMzdyVypocet : Inherits XpoEcoSun

#Region " Extra fields "
    ''' <summary>
    ''' Shared form type, one value for the whole class rather than one per record. NonPersistent
    ''' keeps XPO from treating it as a column, so assigning it never touches the database.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    ''' <summary>
    ''' Follows the same pattern as EditForm. Whatever assigns it changes the grid form for every
    ''' tPamMzdyVypocet instance at once.
    ''' </summary>
    <NonPersistent>
    Public Shared GridForm As Type
#End Region

#Region " Constants "
    ''' <summary>
    ''' Captions passed to GroupField attributes. Properties with the same caption are grouped
    ''' together, as the insurance properties below are under STR_Poistenie. Editing a string
    ''' renames the visible group without changing any stored data.
    ''' </summary>
    Const STR_Poistenie As String = "Zdravotné a sociálne poistenie"
    Const STR_DoplnkovePoistenie As String = "Doplnkové poistenie DDS a SOLLATRA"
    Const STR_MLP As String = "ML Produktion"
    Const STR_Priplatky As String = "Príplatky mzdy"
    Const STR_ZakladneMzdy As String = "Položky Základná mzda"
    Const STR_NahradaPrijmu As String = "Položky Náhrada príjmu"
    Const STR_Nahrady As String = "Položky Náhrada mzdy"
    Const STR_Odmeny As String = "Položky Odmeny"
    Const STR_Premie As String = "Položky Prémie"
    Const STR_Ine As String = "Položky Iné"
    Const STR_Hodiny As String = "Položky Hodiny / dni"
    Const STR_SkupinyMzdy As String = "Skupiny mzdy"
    ''' <summary>
    ''' Changing one of these texts only changes what the user sees. No stored value depends on the
    ''' caption strings.
    ''' </summary>
    Const STR_Zrazky As String = "Zrážky zo mzdy"
    Const STR_Specialne As String = "Špeciálne položky"
#End Region

#Region " Internal vars "
    ''' <summary>
    ''' Working amount that starts at zero for every new instance. It is a private field with no
    ''' property or persistence attribute, so XPO does not store it, and its value lasts only as
    ''' long as this object stays in memory.
    ''' </summary>
    Dim CiastkaDan19 As Decimal = 0@

#End Region

#Region " Private fields "
    ''' <summary>
    ''' Private Decimal values used by the calculation. As private fields without mapping
    ''' attributes, they reach the database only through properties that read and write them. Each
    ''' starts at 0 on a new instance.
    ''' </summary>
    Dim _zavazokZamestnanca As Decimal
    Dim _CistyPrijem As Decimal
    Dim _prispevokSOLLATRA As Decimal
    Dim _dDSZamestnanec As Decimal
    Dim _zrazkySpolu As Decimal
    Dim _ostatneZrazky As Decimal
    Dim _NaUcet As Decimal
    Dim _naVyplatu As Decimal
    Dim _RocNarokDovTyzdne As Decimal
    Dim _ZaklVymeraDovTyzdne As Decimal
    Dim _DovolenkaZostatokMinulyRok As Decimal
    Dim _DovolenkaNarok As Decimal
    Dim _DodatocnaDovolenka As Decimal
    Dim _DovolenkaCerpanie As Decimal
    Dim _DovolenkaPreplatene As Decimal
    Dim _DovolenkaKratene As Decimal
    Dim _DovolenkaZostatok As Decimal
    Dim _DovOdpracovaneDni As Decimal
    Dim _DovVymeskaneDni As Decimal
    Dim _DovVymeskaneHodiny As Decimal
    Dim _ZdravotnePoistenieZamestnavatel As Decimal
    Dim _NpOdvodZamestnavatel As Decimal
    Dim _SpOdvodZamestnavatel As Decimal
    Dim _IpOdvodZamestnavatel As Decimal
    Dim _PvnOdvodZamestnavatel As Decimal
    Dim _pfpOdvodZamestnavatel As Decimal
    Dim _UpOdvodZamestnavatel As Decimal
    Dim _GpOdvodZamestnavatel As Decimal
    Dim _RfsOdvodZamestnavatel As Decimal
    Dim _dDSZamestnavatel As Decimal
    Dim _NezdanitelnaSumaNaDanovnika As Decimal
    Dim _vZSocPoistZtelPotravin As Decimal
    Dim _NpOdvodZamestnavatelPot As Decimal
    Dim _SpOdvodZamestnavatelPot As Decimal
    Dim _IpOdvodZamestnavatelPot As Decimal
    Dim _PvnOdvodZamestnavatelPot As Decimal
    Dim _pfpOdvodZamestnavatelPot As Decimal
    Dim _RfsOdvodZamestnavatelPot As Decimal
    Dim _oslobodeneZP13Plat As Decimal
    Dim _oslobodeneZP14Plat As Decimal
    Dim _pocetHodinDovolenka As Decimal
    Dim _priemerPrekazky80perc As Decimal
    Dim _DovCerpAktMesiac As Decimal
    Dim _PracovneVolnoSnahradouHodiny As Decimal
    Dim _PracovneVolnoSnahradouDni As Decimal
    Dim _PracovneVolnoCerpanieDni As Decimal
    Dim _SprevadzanieClenaRodinyHodiny As Decimal
    Dim _SprevadzanieClenaRodinyDni As Decimal
    Dim _SprevadzanieClenaRodinyDni14dni As Decimal
    Dim _SCRCerpanieDni As Decimal
    Dim _SCRCerpanieDni14dni As Decimal
    Dim _dniNahradaPrijmu As Decimal
    Dim _pnOsetrovMater As Decimal
    Dim _otcovskeBezDavky As Decimal
    ''' <summary>
    ''' Stored as Integer, unlike the Decimal day counts around it, so fractional days cannot be
    ''' kept here.
    ''' </summary>
    Dim _dniOtcovskeBezDavky As Integer
    Dim _otcovske_Materske As Integer
    Dim _PravdepodobnyDVZ As Decimal
    Dim _uzamknute As Boolean
    Dim _Prvy As Boolean
    Dim _ManualneZmenenaPolozka As String
    Dim _VymeriavaciZakladZP As Decimal
    Dim _VymeriavaciZakladZPztel As Decimal
    Dim _VymeriavaciZakladZPDividendy As Decimal
    Dim _VymeriavaciZakladNPZamestnanec As Decimal
    Dim _VymerZakladNPZamestnavatel As Decimal
    Dim _VymeriavaciZakladSPZamestnanec As Decimal
    Dim _VymerZakladSPZamestnavatel As Decimal
    Dim _VymeriavaciZakladIPZamestnanec As Decimal
    Dim _VymerZakladIPZamestnavatel As Decimal
    Dim _VymeriavaciZakladPvNZamestnanec As Decimal
    Dim _VymerZakladPvNZamestnavatel As Decimal
    Dim _vymerZakladPfpZamestnavatel As Decimal
    Dim _VymerZakladUPZamestnavatel As Decimal
    Dim _VymerZakladGPZamestnavatel As Decimal
    Dim _VymerZakladRFSZamestnavatel As Decimal
    Dim _kalenarneDni As Integer
    Dim _vynimkaVZ As String
    Dim _rozsahSP As String
    Dim _dniStrajku As Integer
    Dim _dniObdPar26 As Integer
    ''' <summary>
    ''' Dates default to Date.MinValue until assigned, so code testing for an unset period must
    ''' compare against that value rather than Nothing.
    ''' </summary>
    Dim _vylucDobyObdobieOd As Date
    Dim _vylucDobyObdobieDo As Date
    Dim _vylucDobyTrva As Integer
    Dim _ZakladMesacnejDane As Decimal
    Dim _HrubaMzdaBezPrispevkuUP As Decimal
    Dim _NepritomnostKratenieDovolenkyA As Decimal
    Dim _NepritomnostKratenieDovolenkyB As Decimal
    Dim _NepritomnostKratenieDovolenkyC As Decimal
    Dim _PocetDniNemocenskehoPoistenia As Decimal
    Dim _NepravidelnyPrijem As Boolean
    Dim _KalendarneDniCelkom2 As Decimal
    Dim _VyluceneKalendarneDni2 As Decimal
    Dim _VymeriavaciZaklad2 As Decimal
    Dim _AktDVZ_VZ As Decimal
    Dim _AktDVZ_Dni As Decimal
    Dim _NpOdvodZamestnanecDividendy As Decimal
    Dim _SpOdvodZamestnanecDividendy As Decimal
    Dim _IpOdvodZamestnanecDividendy As Decimal
    Dim _PvnOdvodZamestnanecDividendy As Decimal
    Dim _PrepocitaneOdvody As Boolean
    Dim _ZakladSocialnehoFondu As Decimal
    Dim _fondDni As Decimal
    Dim _Stravne As Decimal
    Dim _SumaNaUplatnenieOPZP As Decimal
    Dim _DalsiePrijmy As Decimal
    Dim _PocetHodNadcas25Percent As Decimal
    Dim _VymeriavaciZakladDane As Decimal
    Dim _RocneZuctovanieDane As Decimal
    Dim _DanovyBonusRZD As Decimal
    Dim _vymeriavaciZakladPreDB As Decimal
    Dim _sposobVypoctuDB As enumSposobVypoctuDB
    Dim _pocetDetiPreDB As Integer
    Dim _povodnyVypocetDB As Decimal
    Dim _novyDBmaxCiastky As Decimal
    Dim _novyDBzCZD As Decimal
    Dim _ZamestnaneckaPremia As Decimal
    Dim _danovyBonusNaUroky As Decimal
    Dim _PrekrMaxPreDLNO As Boolean
    Dim _poslaneNaUhradu As Boolean
    Dim _TiezZaraditDoPrilVykazuSP As Boolean
    Dim _TiezZaraditDoPrilVykazuZP As Boolean
    Dim _DovolenkaNarokZadane As Decimal
    Dim _DniNemPoistZaPPSpolu As Integer
    Dim _dniZdravotnePoistenie As Integer
    Dim _PrepRocMaxDniPlateneVolno As Decimal
    Dim _PrepRocMaxDniSCR As Decimal
    Dim _PrepRocMaxDniSCR14dni As Decimal
    Dim _NadcasHodEvidencia As Decimal
    Dim _vzOspZamestnanec As Decimal
    Dim _zamesSutazZdanena As Decimal
    Dim _prispevokSOLLATRAZoSP As Decimal
    ''' <summary>
    ''' Reference fields such as this start as Nothing. Any code that reads them must first assign
    ''' or load them, or a member access will throw.
    ''' </summary>
    Dim _hSUvazku As tHS
    ''' <summary>
    ''' Holds further records of this same type, so one calculation can carry a list of other
    ''' tPamMzdyVypocet objects alongside it.
    ''' </summary>
    Dim _rozdelenieNaUvazkyHS As List(Of tPamMzdyVypocet)
    Dim _odpracHodiny2 As Decimal
    Dim _odpracDni2 As Decimal
    Dim _hodNahrPrijmuPracovne As Decimal
    ''' <summary>
    ''' XPO collections of related records. Like the other reference fields they start as Nothing
    ''' and are not created in the constructor.
    ''' </summary>
    Dim _zakladneMzdovePolozky As XPCollectionSun(Of tPamMzdove)
    Dim _vypocitanePolozkyMzdy As XPCollectionSun(Of tPamMzdyVypocetPolozky)
    Dim _pracPomer As tPamPracovnyPomer
    ''' <summary>
    ''' Shared, so a single FieldsClass value serves the whole type instead of one per record.
    ''' </summary>
    Shared _Fields As FieldsClass
#End Region

    ''' <summary>
    ''' The session passed in owns the new object. Changes are saved, or discarded, together with
    ''' that unit of work, and the object should not be mixed with objects from another session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region " Public Persistent columns "

#Region " Základné informácie "
    ''' <summary>
    ''' Year of the calculation. Indexed, like Mesiac, gives queries that filter by period a
    ''' database index. The attribute does not make the year and month pair unique, so duplicates
    ''' are not prevented here.
    ''' </summary>
    Dim _rok As Integer
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Rok", "Rok")>
    <Indexed()>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' SetPropertyValue stores the value into _rok and raises XPO's change notification
            ' only when the value actually differs. Assigning _rok directly would skip change
            ' tracking, and the new value might then not be saved.
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    ''' <summary>
    ''' No range check is made. A month outside 1 to 12, or 0, is accepted and stored as given.
    ''' </summary>
    Dim _mesiac As Integer
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Mesiac", "Mesiac")>
    <Indexed()>
    Public Property Mesiac As Integer
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared Private instead of Dim, which inside a class gives the same private access.
    ''' </summary>
    Private _PlanovanyDennyFond As Decimal
    <ShowInGrid(InGrid.Show)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PlanovanyDennyFond", "Plánovaný denný fond")>
    Public Property PlanovanyDennyFond As Decimal
        Get
            Return _PlanovanyDennyFond
        End Get
        Set(ByVal value As Decimal)
            ' The string "PlanovanyDennyFond" must match the property name exactly. XPO uses it to
            ' report which member changed.
            SetPropertyValue(Of Decimal)("PlanovanyDennyFond", _PlanovanyDennyFond, value)
        End Set
    End Property

    ''' <summary>
    ''' Kept as Decimal, so fractional hours or days are stored exactly, and no rounding happens on
    ''' assignment.
    ''' </summary>
    Dim _fond As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Fond", "Fond prac. času")>
    Public Property Fond As Decimal
        Get
            Return _fond
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Fond", _fond, value)
        End Set
    End Property

    Dim _sviatky As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Sviatky", "Sviatky")>
    Public Property Sviatky As Decimal
        Get
            Return _sviatky
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Sviatky", _sviatky, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as given. Nothing in this class recomputes it when the amounts it is based on change.
    ''' </summary>
    Dim _priemerNaNahradu As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PriemerNaNahradu", "Priemer na náhradu")>
    Public Property PriemerNaNahradu As Decimal
        Get
            Return _priemerNaNahradu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PriemerNaNahradu", _priemerNaNahradu, value)
        End Set
    End Property

    ''' <summary>
    ''' Like PriemerNaNahradu, this is a stored result rather than a derived one. It keeps whatever
    ''' was last assigned until it is set again.
    ''' </summary>
    Dim _DennyVymeriavaciZaklad As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DennyVymeriavaciZaklad", "Denný vymer.základ")>
    Public Property DennyVymeriavaciZaklad As Decimal
        Get
            Return _DennyVymeriavaciZaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DennyVymeriavaciZaklad", _DennyVymeriavaciZaklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored amount only. It is not a term of PoistneZamestnanecSpolu, so changing it does not
    ''' alter the insurance total.
    ''' </summary>
    Dim _OPZP As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OPZP", "Odpočitateľná položka pre ZP")>
    Public Property OPZP As Decimal
        Get
            Return _OPZP
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OPZP", _OPZP, value)
        End Set
    End Property

    Dim _PocetHodNahrZaSviatok As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PocetHodNahrZaSviatok", "Počet hod.náhrady za sviatok")>
    Public Property PocetHodNahrZaSviatok As Decimal
        Get
            Return _PocetHodNahrZaSviatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PocetHodNahrZaSviatok", _PocetHodNahrZaSviatok, value)
        End Set
    End Property

    ''' <summary>
    ''' OdpracovaneDni and OdpracovaneHodiny are set independently. Nothing here keeps them
    ''' consistent with each other or with Fond.
    ''' </summary>
    Dim _odpracovaneDni As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdpracovaneDni", "Poč. odprac. dní v mesiaci")>
    Public Property OdpracovaneDni As Decimal
        Get
            Return _odpracovaneDni
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneDni", _odpracovaneDni, value)
        End Set
    End Property

    Dim _odpracovaneHodiny As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdpracovaneHodiny", "Poč. odprac. hod. v mesiaci")>
    Public Property OdpracovaneHodiny As Decimal
        Get
            Return _odpracovaneHodiny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneHodiny", _odpracovaneHodiny, value)
        End Set
    End Property

    ''' <summary>
    ''' The backing field is spelled _hrubaMZda, but the name passed to SetPropertyValue must stay
    ''' "HrubaMzda", the property's own name, for change notification to report the right member.
    ''' </summary>
    Dim _hrubaMZda As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HrubaMzda", "Hrubá mzda")>
    Public Property HrubaMzda As Decimal
        Get
            Return _hrubaMZda
        End Get
        Set(value As Decimal)
            ' HrubaMzda is not part of either alias total below, so changing it does not by itself
            ' change PoistneZamestnanecSpolu or DanOdvod.
            SetPropertyValue(Of Decimal)("HrubaMzda", _hrubaMZda, value)
        End Set
    End Property

#End Region

#Region " Zdravotné a sociálne poistenie "
    ''' <summary>
    ''' Each insurance property in this group follows the same pattern and carries
    ''' GroupField(STR_Poistenie), so they appear together. Each one is also a term of
    ''' PoistneZamestnanecSpolu, so a new employee contribution needs its own term added to that
    ''' alias to count in the total.
    ''' </summary>
    Dim _ZdravotnePoistenieZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZdravotnePoistenieZamestnanec", "Zdravotné poistenie zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property ZdravotnePoistenieZamestnanec As Decimal
        Get
            Return _ZdravotnePoistenieZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZdravotnePoistenieZamestnanec", _ZdravotnePoistenieZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Added to PoistneZamestnanecSpolu like any contribution, so a top-up stored here raises the
    ''' employee total by the same amount.
    ''' </summary>
    Dim _dopocetDoMinPreZPZnec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DopocetDoMinPreZPZnec", "Dopočet do sumy min. preddavku")>
    <GroupField(STR_Poistenie)>
    Public Property DopocetDoMinPreZPZnec As Decimal
        Get
            Return _dopocetDoMinPreZPZnec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DopocetDoMinPreZPZnec", _dopocetDoMinPreZPZnec, value)
        End Set
    End Property

    ''' <summary>
    ''' Contribution on dividends, kept apart from the wage-based ZdravotnePoistenieZamestnanec.
    ''' Both are added to the total, so one amount must not be entered in both.
    ''' </summary>
    Private _ZdravotnePoistenieZamestnanecDividendy As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZdravotnePoistenieZamestnanecDividendy", "Zdr.poist.z dividend zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property ZdravotnePoistenieZamestnanecDividendy As Decimal
        Get
            Return _ZdravotnePoistenieZamestnanecDividendy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ZdravotnePoistenieZamestnanecDividendy", _ZdravotnePoistenieZamestnanecDividendy, value)
        End Set
    End Property

    Dim _NpOdvodZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NpOdvodZamestnanec", "Nemocenské poistenie zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property NpOdvodZamestnanec As Decimal
        Get
            Return _NpOdvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NpOdvodZamestnanec", _NpOdvodZamestnanec, value)
        End Set
    End Property

    Dim _SpOdvodZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpOdvodZamestnanec", "Starobné poistenie zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property SpOdvodZamestnanec As Decimal
        Get
            Return _SpOdvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SpOdvodZamestnanec", _SpOdvodZamestnanec, value)
        End Set
    End Property

    Dim _IpOdvodZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IpOdvodZamestnanec", "Invalidné poistenie zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property IpOdvodZamestnanec As Decimal
        Get
            Return _IpOdvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("IpOdvodZamestnanec", _IpOdvodZamestnanec, value)
        End Set
    End Property

    Dim _PvnOdvodZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PvnOdvodZamestnanec", "Poist. v nezamestnan. zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property PvnOdvodZamestnanec As Decimal
        Get
            Return _PvnOdvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PvnOdvodZamestnanec", _PvnOdvodZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' OspOdvodZamestnanec and OspOdvodBPDZamestnanec are the only two terms wrapped in IsNull
    ''' inside PoistneZamestnanecSpolu. A NULL in either column therefore counts as 0 when the total
    ''' is evaluated.
    ''' </summary>
    Private _ospOdvodZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OspOdvodZamestnanec", "Osobitné soc. poistenie")>
    <GroupField(STR_Poistenie)>
    Public Property OspOdvodZamestnanec As Decimal
        Get
            Return _ospOdvodZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OspOdvodZamestnanec", _ospOdvodZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Added with a plus sign like every other term, so this amount reduces PoistneZamestnanecSpolu
    ''' only when it is stored as a negative number.
    ''' </summary>
    Dim _VratenePoistneZPredchRokovZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VratenePoistneZPredchRokovZamestnanec", "Vrátené poistné z predch. rokov zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property VratenePoistneZPredchRokovZamestnanec As Decimal
        Get
            Return _VratenePoistneZPredchRokovZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VratenePoistneZPredchRokovZamestnanec", _VratenePoistneZPredchRokovZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Each BPD property parallels the regular contribution of the same kind and is added to the
    ''' total separately, so the two amounts are summed, not merged.
    ''' </summary>
    Dim _ZdravotnePoistenieBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZdravotnePoistenieBPDZamestnanec", "Zdravotné poistenie BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property ZdravotnePoistenieBPDZamestnanec As Decimal
        Get
            Return _ZdravotnePoistenieBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZdravotnePoistenieBPDZamestnanec", _ZdravotnePoistenieBPDZamestnanec, value)
        End Set
    End Property

    Dim _NpOdvodBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NpOdvodBPDZamestnanec", "Nemocenské poistenie BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property NpOdvodBPDZamestnanec As Decimal
        Get
            Return _NpOdvodBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NpOdvodBPDZamestnanec", _NpOdvodBPDZamestnanec, value)
        End Set
    End Property

    Dim _SpOdvodBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SpOdvodBPDZamestnanec", "Starobné poistenie BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property SpOdvodBPDZamestnanec As Decimal
        Get
            Return _SpOdvodBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SpOdvodBPDZamestnanec", _SpOdvodBPDZamestnanec, value)
        End Set
    End Property

    Dim _ospOdvodBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OspOdvodBPDZamestnanec", "Osobitné soc.poist. BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property OspOdvodBPDZamestnanec As Decimal
        Get
            Return _ospOdvodBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OspOdvodBPDZamestnanec", _ospOdvodBPDZamestnanec, value)
        End Set
    End Property

    Dim _IpOdvodBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "IpOdvodBPDZamestnanec", "Invalidné poistenie BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property IpOdvodBPDZamestnanec As Decimal
        Get
            Return _IpOdvodBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("IpOdvodBPDZamestnanec", _IpOdvodBPDZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' PvnOdvodBPDZamestnanec is the last BPD term in the alias. DopocetDoMinPreZPZnec follows it
    ''' there, even though it is declared near the top of this group.
    ''' </summary>
    Dim _PvnOdvodBPDZamestnanec As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PvnOdvodBPDZamestnanec", "Poist. v nezamestnan. BPD zamestnanec")>
    <GroupField(STR_Poistenie)>
    Public Property PvnOdvodBPDZamestnanec As Decimal
        Get
            Return _PvnOdvodBPDZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PvnOdvodBPDZamestnanec", _PvnOdvodBPDZamestnanec, value)
        End Set
    End Property

    <PersistentAlias("ZdravotnePoistenieZamestnanec+
                    ZdravotnePoistenieZamestnanecDividendy+
                    NpOdvodZamestnanec+
                    SpOdvodZamestnanec+
                    IsNull(OspOdvodZamestnanec,0)+
                    IpOdvodZamestnanec+
                    PvnOdvodZamestnanec+
                    VratenePoistneZPredchRokovZamestnanec+
                    ZdravotnePoistenieBPDZamestnanec+
                    NpOdvodBPDZamestnanec+
                    SpOdvodBPDZamestnanec+
                    IsNull(OspOdvodBPDZamestnanec,0)+
                    IpOdvodBPDZamestnanec+
                    PvnOdvodBPDZamestnanec+
                    DopocetDoMinPreZPZnec")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PoistneZamestnanecSpolu", "Poistné zamestnananec")>
    <ShowInGrid>
    <GroupField(STR_Poistenie)>
    Public ReadOnly Property PoistneZamestnanecSpolu As Decimal
        Get
            ' EvaluateAlias computes the PersistentAlias expression against this object's current
            ' values, and CDec converts the returned Object to Decimal. For example, ZP 40.00, NP
            ' 5.60, SP 16.00, IP 12.00 and PvN 4.00, with every other term 0, gives 77.60. The
            ' same expression can also be used in query criteria, where the database evaluates it.
            Return CDec(Me.EvaluateAlias("PoistneZamestnanecSpolu"))
        End Get
    End Property

#End Region

#Region " Osobný daňový bonus a Preddavky na daň "
    ''' <summary>
    ''' Enters DanOdvod with a plus sign, so raising it raises the net payment one for one.
    ''' </summary>
    Dim _Dan As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Dan", "Preddavky na daň")>
    Public Property Dan As Decimal
        Get
            Return _Dan
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Dan", _Dan, value)
        End Set
    End Property

    ''' <summary>
    ''' Added in DanOdvod, so a negative correction lowers the net payment and a positive one raises
    ''' it.
    ''' </summary>
    Dim _danOpravaMinObdobia As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanOpravaMinObdobia", "Oprava dane za predch. obdobia")>
    Public Property DanOpravaMinObdobia As Decimal
        Get
            Return _danOpravaMinObdobia
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DanOpravaMinObdobia", _danOpravaMinObdobia, value)
        End Set
    End Property

    ''' <summary>
    ''' Not a term of DanOdvod. Changing it leaves the computed tax payment unchanged.
    ''' </summary>
    Dim _DanInyStat As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanInyStat", "Daň v inom štáte")>
    Public Property DanInyStat As Decimal
        Get
            Return _DanInyStat
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DanInyStat", _DanInyStat, value)
        End Set
    End Property

    ''' <summary>
    ''' Subtracted in DanOdvod. A bonus larger than Dan plus DanOpravaMinObdobia makes DanOdvod
    ''' negative.
    ''' </summary>
    Dim _DanovyBonus As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanovyBonus", "Daňový bonus")>
    Public Property DanovyBonus As Decimal
        Get
            Return _DanovyBonus
        End Get
        Set(value As Decimal)
            ' Storing a value here changes DanOdvod the next time it is read. The total is not
            ' cached, so no refresh call is needed.
            SetPropertyValue(Of Decimal)("DanovyBonus", _DanovyBonus, value)
        End Set
    End Property

    <PersistentAlias("Dan-DanovyBonus+DanOpravaMinObdobia")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DanOdvod", "Odvod dane z príjmu")>
    <ShowInGrid()>
    Public ReadOnly Property DanOdvod As Decimal
        Get
            ' The alias value is multiplied by 100, passed through Int, then divided by 100, which
            ' cuts it to two decimals rounding downward. Example: Dan 120.456, DanovyBonus 50,
            ' correction 0 gives 70.456, then 7045.6, Int 7045, result 70.45. Int rounds toward
            ' negative infinity, so Dan 20 with bonus 50.005 gives -30.005, then -3000.5, Int
            ' -3001, result -30.01. The expression itself has no truncation, so the alias used in
            ' a query sees the unrounded value.
            Return Int((CDec(Me.EvaluateAlias("DanOdvod")) * 100)) / 100
        End Get
    End Property


#End Region

#End Region

End Class

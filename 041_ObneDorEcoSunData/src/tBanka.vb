' Persists a bank account record: its identification, currency, booking defaults, opening
' balances, year-end exchange-rate settings and bank API access data. Every stored property goes
' through SetPropertyValue. The main logic is the pair of GenerujZavierkovyKR overloads. They read
' the currency's rate for the day after a closing moment and total every bank document of this
' account. They then compare the foreign-currency balance converted at that rate with the
' home-currency balance, and when the rounded difference is non-zero they add a closing document
' with one item to Uow. Both overloads read Mena, ZavKurzDruhDokladu and the gain and loss
' accounts, so these must be set before either is called, while the nested FieldsClass and the
' shared Fields instance give typed operands for building criteria over this class.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations

''' <summary>Dátová trieda pre bankové účty</summary>
<Aplikacia(eAplikaciaTyp.Undefined),
 NazovTabulky("Bankový účet", "Bankové účty"),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano),
 ZachovatPriCisteni(eZachovat.Historia)>
Public Class tBanka
    Inherits XpoEcoSunRocna
    Implements IPokladnaBankaZKR

    ''' <summary>Formulár pre editáciu dát triedy</summary>
    <NonPersistent>
    Public Shared EditForm As Type

    ''' <summary>Formulár pre editáciu dát triedy</summary>
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields for the properties below; each setter writes through SetPropertyValue rather
    ''' than assigning directly, so the XPO object sees the change and raises change notification.
    ''' </summary>
    Private _cislo As String
    Private _nazov As String
    Private _mena As tMena
    Private _devizova As Boolean
    Private _NekontrolovatDatum As Boolean
    Private _bankaUcet As String
    Private _bankaKod As String
    Private _bankaIBAN As String
    Private _bankaSWIFT As String
    Private _ucet As tUcetAnalytika
    Private _hS As tHS
    Private _DruhDokladu As tDruhUctDokladu
    Private _CiselnyRad As tCiselnyRad
    Private _pocstavDatum As Date
    Private _pocstav As Decimal
    Private _pocstavCM As Decimal
    Private _zavKurzDatum As Date
    Private _zavKurzEur As Decimal
    ''' <summary>
    ''' These three references, with Mena, drive GenerujZavierkovyKR: the account used for a gain,
    ''' the account used for a loss, and the document kind and numbering source for the generated
    ''' closing document.
    ''' </summary>
    Private _zavKurzUcetZisk As tUcetAnalytika
    Private _zavKurzUcetStrata As tUcetAnalytika
    Private _zavKurzDruhDokladu As tDruhUctDokladu
    Private _prirastkoveCislovanie As Boolean
    Private _ImportVypisCesta As String
    ''' <summary>
    ''' State for the bank API connection; the account identifier among them is stored through the
    ''' Encryption value converter declared on its property.
    ''' </summary>
    Private _APITB_PlatnyPristup As Boolean
    Private _APITB_AccountId As String
    Private _APITB_DatumPoslednehoNacitania As Date

    ''' <summary>
    ''' The validator instance returned by ValidatorGlobal.PridajValidator for a new tBankaValidator
    ''' is handed to InitValidator, so validation is wired up for every instance built with a
    ''' session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Me.InitValidator(ValidatorGlobal.PridajValidator(New tBankaValidator))
    End Sub

    ''' <summary>Virtuálny názov banky formátovaný ako číslo + názov</summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Cislo),'',Cislo),' ',IIf(IsNullOrEmpty(Nazov),'',Nazov))")>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "CisloNazov", "Číslo+Názov")>
    Public ReadOnly Property CisloNazov As String
        Get
            ' The value comes from the PersistentAlias expression rather than from a field: null
            ' or empty parts become '' and one space always separates them, so Cislo "01" with no
            ' Nazov yields "01 " with a trailing space.
            Return Me.EvaluateAlias(NameOf(CisloNazov)).ToString
        End Get
    End Property

    ''' <summary>Číslo banky</summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Cislo", "Číslo")>
    <Persistent("CisloBanky")>
    Public Property Cislo() As String Implements IPokladnaBankaZKR.Cislo
        Get
            Return _cislo
        End Get
        Set(value As String)
            ' Stored under the column CisloBanky, not under the property name, and also serves the
            ' interface member IPokladnaBankaZKR.Cislo.
            SetPropertyValue(Of String)(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    ''' <summary>Názov banky</summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    ''' <summary>Mena</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena() As tMena Implements IPokladnaBankaZKR.Mena
        Get
            Return _mena
        End Get
        Set(value As tMena)
            SetPropertyValue(Of tMena)(NameOf(Mena), _mena, value)
        End Set
    End Property

    ''' <summary>Devízová banka</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Devizova", "Devízová")>
    Public Property Devizova() As Boolean
        Get
            Return _devizova
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Devizova), _devizova, value)
        End Set
    End Property

    ''' <summary>Nekontrolovať dátumy na bankovom výpise a podľa možnosti ho nekontrolovať ani pri prideľovaní výpisovej sumy na doklady.</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "NekontrolovatDatum", "Nekontrolovať dátumy na bankovom výpise")>
    Public Property NekontrolovatDatum() As Boolean
        Get
            Return _NekontrolovatDatum
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(NekontrolovatDatum), _NekontrolovatDatum, value)
        End Set
    End Property

    ''' <summary>Číslo bankového účtu</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "BankaUcet", "Bankový účet")>
    Public Property BankaUcet() As String
        Get
            Return _bankaUcet
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BankaUcet), _bankaUcet, value)
        End Set
    End Property

    ''' <summary>Kód banky</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "BankaKod", "Bankový kód")>
    Public Property BankaKod() As String
        Get
            Return _bankaKod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BankaKod), _bankaKod, value)
        End Set
    End Property

    ''' <summary>IBAN banky</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "BankaIBAN", "IBAN banky")>
    Public Property BankaIBAN() As String
        Get
            Return _bankaIBAN
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BankaIBAN), _bankaIBAN, value)
        End Set
    End Property

    ''' <summary>SWIFT banky</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "BankaSWIFT", "SWIFT banky")>
    Public Property BankaSWIFT() As String
        Get
            Return _bankaSWIFT
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BankaSWIFT), _bankaSWIFT, value)
        End Set
    End Property

    ''' <summary>Účet</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet() As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(Ucet), _ucet, value)
        End Set
    End Property

    ''' <summary>Hospodárske stredisko</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS Implements IPokladnaBankaZKR.HS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(Of tHS)(NameOf(HS), _hS, value)
        End Set
    End Property

    ''' <summary>Druh dokladu</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "DruhDokladu", "Druh dokladu")>
    Public Property DruhDokladu() As tDruhUctDokladu
        Get
            Return _DruhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(DruhDokladu), _DruhDokladu, value)
        End Set
    End Property

    ''' <summary>číselný rad</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "CiselnyRad", "Číselný rad")>
    Public Property CiselnyRad() As tCiselnyRad
        Get
            Return _CiselnyRad
        End Get
        Set(value As tCiselnyRad)
            SetPropertyValue(Of tCiselnyRad)(NameOf(CiselnyRad), _CiselnyRad, value)
        End Set
    End Property

    ''' <summary>Počiatočný stav dátum</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "PocStavDatum", "Poč.stav dátum")>
    Public Property PocStavDatum() As Date
        Get
            Return _pocstavDatum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(PocStavDatum), _pocstavDatum, value)
        End Set
    End Property

    ''' <summary>Počiatočný stav</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "PocStav", "Poč.stav")>
    Public Property PocStav() As Decimal
        Get
            Return _pocstav
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocStav), _pocstav, value)
        End Set
    End Property

    ''' <summary>Počiatočný stav cudzej meny</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "PocStavCM", "Poč.stav CM")>
    Public Property PocStavCM() As Decimal
        Get
            Return _pocstavCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(PocStavCM), _pocstavCM, value)
        End Set
    End Property

    ''' <summary>Záverkový kurz dátum</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ZavKurzDatum", "Zav.kurz dátum")>
    Public Property ZavKurzDatum() As Date
        Get
            Return _zavKurzDatum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(ZavKurzDatum), _zavKurzDatum, value)
        End Set
    End Property

    ''' <summary>Záverkový kurz pod 1 EUR</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ZavKurzEur", "Zav.kurz EUR")>
    Public Property ZavKurzEur() As Decimal
        Get
            Return _zavKurzEur
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZavKurzEur), _zavKurzEur, value)
        End Set
    End Property

    ''' <summary>Účet zisku pre záverkový kurz</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ZavKurzUcetZisk", "Zav.kurz účet zisku")>
    Public Property ZavKurzUcetZisk() As tUcetAnalytika Implements IPokladnaBankaZKR.ZavKurzUcetZisk
        Get
            Return _zavKurzUcetZisk
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(ZavKurzUcetZisk), _zavKurzUcetZisk, value)
        End Set
    End Property

    ''' <summary>Účet straty pre záverkový kurz</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ZavKurzUcetStrata", "Zav.kurz účet straty")>
    Public Property ZavKurzUcetStrata() As tUcetAnalytika Implements IPokladnaBankaZKR.ZavKurzUcetStrata
        Get
            Return _zavKurzUcetStrata
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(Of tUcetAnalytika)(NameOf(ZavKurzUcetStrata), _zavKurzUcetStrata, value)
        End Set
    End Property

    ''' <summary>Zav.kurz druh dokladu</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ZavKurzDruhDokladu", "Záv.kurz druh dokladu")>
    Public Property ZavKurzDruhDokladu() As tDruhUctDokladu Implements IPokladnaBankaZKR.ZavKurzDruhDokladu
        Get
            Return _zavKurzDruhDokladu
        End Get
        Set(value As tDruhUctDokladu)
            SetPropertyValue(Of tDruhUctDokladu)(NameOf(ZavKurzDruhDokladu), _zavKurzDruhDokladu, value)
        End Set
    End Property

    ''' <summary>Prírastkové číslovanie dokladov</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "PrirastkoveCislovanie", "Prírastkové číslovanie")>
    Public Property PrirastkoveCislovanie() As Boolean
        Get
            Return _prirastkoveCislovanie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(PrirastkoveCislovanie), _prirastkoveCislovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' Constant label returned to IPokladnaBankaZKR callers; it does not depend on any stored value
    ''' of the record.
    ''' </summary>
    Public Overloads ReadOnly Property Text As String Implements IPokladnaBankaZKR.Text
        Get
            Return "Banka"
        End Get
    End Property

    ''' <summary>Cesta pre import Výpisov z bánk(y)</summary>
    <Size(255)>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "ImportVypisCesta", "Cesta pre import výpisov")>
    Public Property ImportVypisCesta As String
        Get
            Return _ImportVypisCesta
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(ImportVypisCesta), _ImportVypisCesta, value)
        End Set
    End Property

    ''' <summary>API Tatrabanka</summary>
    <ShowInGrid(InGrid.Column)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_PlatnyPristup", "Platný prístup do API Tatrabanky")>
    Public Property APITB_PlatnyPristup As Boolean
        Get
            Return _APITB_PlatnyPristup
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(APITB_PlatnyPristup), _APITB_PlatnyPristup, value)
        End Set
    End Property

    ''' <summary>API Tatrabanka</summary>
    <Size(255)>
    <ShowInGrid(InGrid.ColumnAndEditor)>
    <ValueConverter(GetType(Encryption))>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_AccountId", "AccountId")>
    Public Property APITB_AccountId As String
        Get
            Return _APITB_AccountId
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(APITB_AccountId), _APITB_AccountId, value)
        End Set
    End Property

    ''' <summary>API Tatrabanka</summary>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_DatumPoslednehoNacitania", "Dátum posledného načítania")>
    Public Property APITB_DatumPoslednehoNacitania As Date
        Get
            Return _APITB_DatumPoslednehoNacitania
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(APITB_DatumPoslednehoNacitania), _APITB_DatumPoslednehoNacitania, value)
        End Set
    End Property

    ''' <summary>
    ''' Every instance returns an empty string here, so this class adds no text of its own to the
    ''' log string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Vygeneruje záverkvé kurzové rozdiely
    ''' </summary>
    Public Sub GenerujZavierkovyKR(rok As Integer, Optional CisloDokladu As Long = 0)

        ' Builds the closing moment as 23:59 on the last day of the given year; the document
        ' number lookup, the rate lookup and both document dates all derive from it.
        Dim datumUzavierky As Date = New Date(rok, 12, 31)
        datumUzavierky = datumUzavierky.AddHours(23)
        datumUzavierky = datumUzavierky.AddMinutes(59)
        ' A number is first requested from ZavKurzDruhDokladu for the closing moment; a positive
        ' CisloDokladu argument replaces it, while zero or a negative value keeps the requested
        ' one.
        Dim CisloDokladuNove As Long = Me.ZavKurzDruhDokladu.DajDalsieCislo(datumUzavierky, -1)
        If CisloDokladu > 0 Then
            CisloDokladuNove = CisloDokladu
        End If
        ' The rate is read for the day after the closing moment; a zero rate ends the method with
        ' no document, which also keeps the division further down from dividing by zero.
        Dim kurzKoniec As Decimal = Me.Mena.DajKurzPreDatum(datumUzavierky.AddDays(1))
        If kurzKoniec = 0 Then
            Exit Sub
        End If

        ' Every document of this bank is selected with no date condition, so the totals cover all
        ' stored postings of the account, not only those up to the closing moment.
        Dim qDoklady As IQueryable(Of tBankovyDoklad) = From p In Uow.Query(Of tBankovyDoklad) Where p.Banka.Oid = Me.Oid

        ' rozpočítam prijmy a výdaje podla BB
        Dim qSum = From doklady In qDoklady Group doklady By doklady.Banka Into prijem = Sum(doklady.Kredit), _
                    vydaj = Sum(doklady.Debet),
                    prijemcm = Sum(doklady.KreditCM),
                    vydajcm = Sum(doklady.DebetCM)
        ' The documents are already limited to this bank, so grouping by Banka gives at most one
        ' group; FirstOrDefault returns Nothing when the bank has no documents, and that case is
        ' handled below.
        Dim uhrnom = (From it In qSum
                      Select it.prijem, it.vydaj, it.prijemcm, it.vydajcm).FirstOrDefault

        Dim stavEuroKoniec As Decimal
        Dim stavCMKoniec As Decimal
        If uhrnom IsNot Nothing Then
            ' The summed Debet is multiplied by -1 and then subtracted, so it ends up added to
            ' PocStav together with the summed Kredit; the foreign-currency line treats KreditCM
            ' and DebetCM the same way.
            stavEuroKoniec = Me.PocStav + uhrnom.prijem - (uhrnom.vydaj * -1)
            stavCMKoniec = Me.PocStavCM + uhrnom.prijemcm - (uhrnom.vydajcm * -1)
        Else
            ' With no documents at all, the end balances are simply the opening balances PocStav
            ' and PocStavCM.
            stavEuroKoniec = Me.PocStav
            stavCMKoniec = Me.PocStavCM
        End If
        ' vypocitam nerealizovany zisk / stratu
        Dim ZgrzDebet As Decimal = Math.Round((stavCMKoniec / kurzKoniec) - stavEuroKoniec, 2)
        ' The difference is the foreign balance divided by the rate minus the home balance,
        ' rounded to 2 places; Decimal Math.Round rounds half to even. Example: PocStavCM 1000,
        ' PocStav 900, no documents and rate 1.2 give 833.333… − 900 = −66.67. A zero result
        ' creates nothing.
        If ZgrzDebet = 0 Then
            Exit Sub
        End If

        ' vytvorim doklad 
        Dim DD As New tBankovyDoklad(Uow)
        ' The header is created in Uow and dated at the closing moment; the method never commits,
        ' so the header and its item stay pending in the unit of work.
        DD.Banka = Me
        DD.Datum = datumUzavierky
        DD.DruhDokladu = ZavKurzDruhDokladu
        DD.CisloDokladu = CisloDokladuNove
        ' The single item belongs to DD and carries the closing rate, the closing date and the
        ' signed difference as its amount.
        Dim ddPol As New tBankovyDokladPol(Uow)
        ddPol.BankovyDoklad = DD
        ddPol.Kurz = kurzKoniec
        ddPol.Datum = datumUzavierky
        ddPol.Ciastka = ZgrzDebet
        ' A positive difference posts to ZavKurzUcetZisk and a negative one to ZavKurzUcetStrata.
        ' With the earlier example but a rate of 1.0, the amount is 1000 − 900 = 100 and goes to
        ' the gain account; −66.67 goes to the loss account.
        If ZgrzDebet > 0 Then
            ddPol.Ucet = Me.ZavKurzUcetZisk
        Else
            ddPol.Ucet = Me.ZavKurzUcetStrata
        End If
        ' The note names the currency code and the bank number; the null-conditional makes the
        ' code part empty when Mena is Nothing.
        ddPol.Poznamka = $"Závierkový kurzový rozdiel {Me.Mena?.KodMeny} banky {Me.Cislo}"
    End Sub

    ''' <summary>
    ''' Vygeneruje záverkvé kurzové rozdiely
    ''' </summary>
    Public Sub GenerujZavierkovyKR(datumUzavierky As Date, Optional CisloDokladu As Long = 0)
        ' For any time on a day D, dropping the time and adding a day gives D+1 at 00:00, and
        ' subtracting one minute gives D at 23:59. This is the same closing time as the year
        ' overload, but on any chosen day.
        Dim lastDatum As Date = datumUzavierky.Date
        lastDatum = lastDatum.AddDays(1)
        Dim datumUzavierky_Koniec As Date = lastDatum.AddMinutes(-1)

        ' The numbering rule is the same as in the year overload: the requested number is kept
        ' unless CisloDokladu is positive.
        Dim CisloDokladuNove As Long = Me.ZavKurzDruhDokladu.DajDalsieCislo(datumUzavierky_Koniec, -1)
        If CisloDokladu > 0 Then
            CisloDokladuNove = CisloDokladu
        End If
        ' The rate comes from D+1 at 23:59; a zero rate stops here, before the query and the
        ' division.
        Dim kurzKoniec As Decimal = Me.Mena.DajKurzPreDatum(datumUzavierky_Koniec.AddDays(1))
        If kurzKoniec = 0 Then
            Exit Sub
        End If

        ' From here the computation matches the year overload: all documents of the bank, the same
        ' sums and sign handling, the same rounding and the same choice of account.
        Dim qDoklady As IQueryable(Of tBankovyDoklad) = From p In Uow.Query(Of tBankovyDoklad) Where p.Banka.Oid = Me.Oid

        ' rozpočítam prijmy a výdaje podla BB
        Dim qSum = From doklady In qDoklady Group doklady By doklady.Banka Into prijem = Sum(doklady.Kredit), _
                    vydaj = Sum(doklady.Debet),
                    prijemcm = Sum(doklady.KreditCM),
                    vydajcm = Sum(doklady.DebetCM)
        Dim uhrnom = (From it In qSum
                      Select it.prijem, it.vydaj, it.prijemcm, it.vydajcm).FirstOrDefault

        Dim stavEuroKoniec As Decimal
        Dim stavCMKoniec As Decimal
        ' When the bank has no documents, uhrnom is Nothing and the opening balances are used as
        ' the end balances.
        If uhrnom IsNot Nothing Then
            stavEuroKoniec = Me.PocStav + uhrnom.prijem - (uhrnom.vydaj * -1)
            stavCMKoniec = Me.PocStavCM + uhrnom.prijemcm - (uhrnom.vydajcm * -1)
        Else
            stavEuroKoniec = Me.PocStav
            stavCMKoniec = Me.PocStavCM
        End If
        ' vypocitam nerealizovany zisk / stratu
        Dim ZgrzDebet As Decimal = Math.Round((stavCMKoniec / kurzKoniec) - stavEuroKoniec, 2)
        ' A difference that rounds to 0.00, for example a true value of 0.004, produces no
        ' document.
        If ZgrzDebet = 0 Then
            Exit Sub
        End If

        ' vytvorim doklad 
        Dim DD As New tBankovyDoklad(Uow)
        ' Only the dates differ from the year overload: the header and item use D at 23:59 instead
        ' of the year's last day.
        DD.Banka = Me
        DD.Datum = datumUzavierky_Koniec
        DD.DruhDokladu = ZavKurzDruhDokladu
        DD.CisloDokladu = CisloDokladuNove
        Dim ddPol As New tBankovyDokladPol(Uow)
        ddPol.BankovyDoklad = DD
        ddPol.Kurz = kurzKoniec
        ddPol.Datum = datumUzavierky_Koniec
        ddPol.Ciastka = ZgrzDebet
        ' Same sign rule as above: a positive amount goes to the gain account, a zero never
        ' reaches this point, and a negative amount goes to the loss account.
        If ZgrzDebet > 0 Then
            ddPol.Ucet = Me.ZavKurzUcetZisk
        Else
            ddPol.Ucet = Me.ZavKurzUcetStrata
        End If
        ddPol.Poznamka = $"Závierkový kurzový rozdiel {Me.Mena?.KodMeny} banky {Me.Cislo}"
    End Sub

    ''' <summary>
    ''' Returns True only when ZavKurzEur equals exactly 999; any other value, including the default
    ''' zero, gives False.
    ''' </summary>
    Public Function MaZavierkovyKR() As Boolean
        Return Me.ZavKurzEur = 999
    End Function

    ''' <summary>
    ''' Base saving runs in both branches, whether or not AplikacnaLogikaVypnuta is set.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            MyBase.OnSaving()
        End If
    End Sub

    ''' <summary>
    ''' Only delegates to the base class after a save.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
    End Sub

    ''' <summary>
    ''' The instance is created on the first read and reused afterwards through the shared _Fields
    ''' field.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass

        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get

    End Property
    Shared _Fields As FieldsClass


    ''' <summary>
    ''' Typed criteria operands for this class, extending XpoEcoSunRoky.FieldsClass; each operand's
    ''' name is produced by GetNestedName from the matching property name.
    ''' </summary>
    Public Class FieldsClass
        Inherits XpoEcoSunRoky.FieldsClass

        ''' <summary>
        ''' Root instance, as created by the shared Fields property.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' Passes propertyName on to the base constructor, the same form that Mena below uses to
        ''' build its own FieldsClass.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each read builds a new OperandProperty; nothing is cached between calls.
        ''' </summary>
        Public ReadOnly Property Cislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Cislo)))
            End Get
        End Property

        Public ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Nazov)))
            End Get
        End Property

        ''' <summary>
        ''' Returns a FieldsClass rather than a plain operand, so criteria can continue into members
        ''' of the referenced currency object.
        ''' </summary>
        Public ReadOnly Property Mena As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName(NameOf(Mena)))
            End Get
        End Property

        Public ReadOnly Property Devizova As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Devizova)))
            End Get
        End Property

        Public ReadOnly Property BankaUcet As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BankaUcet)))
            End Get
        End Property

        Public ReadOnly Property BankaKod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(BankaKod)))
            End Get
        End Property

        ''' <summary>
        ''' An operand is offered even though LogString returns an empty string for every instance.
        ''' </summary>
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(LogString)))
            End Get
        End Property

        ''' <summary>
        ''' Operand for the statement import path, the last property exposed for criteria here.
        ''' </summary>
        Public ReadOnly Property ImportVypisCesta As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(ImportVypisCesta)))
            End Get
        End Property

    End Class

End Class

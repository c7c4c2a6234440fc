' Persists one line of a bank statement document as an XPO object and exposes it through
' iPolSaldo, so the line can be posted to an account and matched against a Saldo with its Uhrada.
' Stored properties write through SetPropertyValue, which feeds changes into OnChanged. There, a
' new account copies its HS, a new template refills the posting fields, and amount or rate changes
' recompute the EUR amount and make the parent document re-sum. Read-only members derive the
' payment direction, the parent's number and kind, and a 0.4%/0.8% tax breakdown from Ciastka and
' Poznamka. On save, a matched line may create a tBankovyUcet for the partner's IBAN.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.sunBoomRocna)>
<NazovTabulky("Položka bank.výpisu", "Položky bank.výpisu")>
Public Class tBankovyDokladPol
    Inherits XpoEcoSunRocna
    Implements iPolSaldo

    ''' <summary>
    ''' Each instance registers a tBankovyDokladPolValidator through ValidatorGlobal.PridajValidator
    ''' and passes the returned validator to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tBankovyDokladPolValidator))
    End Sub

    Private _bankovyDoklad As tBankovyDoklad

    ''' <summary>
    ''' Parent document. UcetUhrada, LogString, Devizova and Prepocet reach it with null checks.
    ''' CisloDokladu and DruhDokladu dereference it directly, so they need it to be set.
    ''' </summary>
    <Association("BankaDok-Pol"), DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "BankovyDoklad", "Bankový doklad")>
    <ShowInGrid(InGrid.Nikdy)> Public Property BankovyDoklad() As tBankovyDoklad
        Get
            Return _bankovyDoklad
        End Get
        Set(ByVal value As tBankovyDoklad)
            SetPropertyValue("BankovyDoklad", _bankovyDoklad, value)
        End Set
    End Property

    Private _predkontacia As tPredkontaciaPU

    ''' <summary>
    ''' Replacing the template runs NastavPodlaPredkontacie through OnChanged, which overwrites
    ''' Ucet, HS, Zakazka and Poznamka. With Saldo and Uhrada both empty, the template's
    ''' ZapisDoNorritec also feeds TypNorritec.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Predkontacia", "Predkontácia")>
    <ShowInGrid(InGrid.Nikdy)> Public Property PredkontaciaPU() As tPredkontaciaPU Implements iPolSaldo.PredkontaciaPU
        Get
            Return _predkontacia
        End Get
        Set(ByVal value As tPredkontaciaPU)
            SetPropertyValue("PredkontaciaPU", _predkontacia, value)
        End Set
    End Property

    Private _Polozka As Integer

    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Polozka", "Položka")>
    Public Property Polozka As Integer
        Get
            Return _Polozka
        End Get
        Set(value As Integer)
            SetPropertyValue("Polozka", _Polozka, value)
        End Set
    End Property

    Private _datum As Date
    ''' <summary>
    ''' Dátum účt.zápisu
    ''' </summary>
    Public Property Datum As Date Implements iPolSaldo.Datum
        Get
            Return _datum
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("Datum", _datum, Value)
        End Set
    End Property

    ''' <summary>
    ''' Signed EUR amount. A value above zero makes TypPlatby Príjem. Setting it runs
    ''' PrepoctyPoZmeneCiastky. In a Devizova bank it is recomputed whenever Kurz or CiastkaCM
    ''' change.
    ''' </summary>
    Private _ciastka As Decimal
    ''' <summary>
    '''  čiastka v EUR
    ''' </summary>
    Public Property Ciastka As Decimal Implements iPolSaldo.Ciastka
        Get
            Return _ciastka
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Ciastka", _ciastka, Value)
        End Set
    End Property

    ''' <summary>
    ''' Signed foreign-currency amount. A value above zero also makes TypPlatby Príjem. In a
    ''' Devizova bank, changing it recomputes Ciastka.
    ''' </summary>
    Private _ciastkaCM As Decimal
    ''' <summary>
    '''  čiastka v cudzej mene
    ''' </summary>
    Public Property CiastkaCM As Decimal Implements iPolSaldo.CiastkaCM
        Get
            Return _ciastkaCM
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("CiastkaCM", _ciastkaCM, Value)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the magnitude, but the setter stores the value as given. With Ciastka at
    ''' -50, the getter gives 50, and assigning 50 back makes Ciastka +50, which changes TypPlatby
    ''' to Príjem.
    ''' </summary>
    <NonPersistent> Public Property CiastkaAbs As Decimal Implements iPolSaldo.CiastkaAbs
        Get
            Return Math.Abs(Ciastka)
        End Get
        Set(value As Decimal)
            Ciastka = value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as CiastkaAbs: magnitude on read, the raw value on write into CiastkaCM.
    ''' </summary>
    <NonPersistent> Public Property CiastkaCMAbs As Decimal Implements iPolSaldo.CiastkaCMAbs
        Get
            Return Math.Abs(CiastkaCM)
        End Get
        Set(value As Decimal)
            CiastkaCM = value
        End Set
    End Property

    Private _ciastkaPredRozdel As Decimal

    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "CiastkaPredRozdel", "Čiastka pred rozdel.")>
    Public Property CiastkaPredRozdel As Decimal Implements iPolSaldo.CiastkaPredRozdel
        Get
            Return _ciastkaPredRozdel
        End Get
        Set(value As Decimal)
            SetPropertyValue("CiastkaPredRozdel", _ciastkaPredRozdel, value)
        End Set
    End Property

    Private _cudziaMena As Boolean
    ''' <summary>
    '''  cudzia mena?
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("CudziaMena", _cudziaMena, Value)
        End Set
    End Property


    Private _Mena As tMena
    ''' <summary>
    '''  Mena
    ''' </summary>
    Public Property Mena As tMena Implements iPolSaldo.Mena
        Get
            Return _Mena
        End Get
        Set(value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property

    ''' <summary>
    ''' In a Devizova bank, changing the rate recomputes Ciastka from CiastkaCM in OnChanged.
    ''' Elsewhere it is only stored.
    ''' </summary>
    Private _kurz As Decimal
    ''' <summary>
    '''  aktuálny kurz pre prepočet ciastky aj ciastkaCM
    ''' </summary>
    Public Property Kurz As Decimal Implements iPolSaldo.Kurz
        Get
            Return _kurz
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("Kurz", _kurz, Value)
        End Set
    End Property

    ''' <summary>
    ''' Stored in at most 8 characters and indexed in the database, so queries filtering on it can
    ''' use the index.
    ''' </summary>
    Private _zaznam As String

    ''' <summary>
    ''' Zaznam pre Pohoda aj Sporovna
    ''' </summary>
    <Size(8), Indexed> Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Zaznam", _zaznam, Value)
        End Set
    End Property

    Private _ntryRef As String
    Public Property NtryRef As String
        Get
            Return _ntryRef
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("NtryRef", _ntryRef, Value)
        End Set
    End Property

    ''' <summary>
    ''' When the account has its own HS, setting it copies that HS onto the line. Its Saldo flag
    ''' also drives the S column.
    ''' </summary>
    Private _Ucet As tUcetAnalytika
    ''' <summary>
    '''  účet= Buď Debet alebo  Credit
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Ucet", "Účet")> <ShowInGrid(InGrid.Nikdy)>
    Public Property Ucet As tUcetAnalytika Implements iPolSaldo.Ucet
        Get
            Return _Ucet
        End Get
        Set(ByVal Value As tUcetAnalytika)
            SetPropertyValue("Ucet", _Ucet, Value)
        End Set
    End Property

    ''' <summary>
    ''' The parent's bank account. Nothing when the line has no parent; with a parent, its Banka
    ''' must be set.
    ''' </summary>
    Public ReadOnly Property UcetUhrada As tUcetAnalytika Implements iPolSaldo.UcetUhrada
        Get
            Return BankovyDoklad?.Banka.Ucet
        End Get
    End Property

    Private _HS As tHS
    ''' <summary>
    '''  HS = Hospodárska zákazka = Funkcia
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "HS", "HS")> <ShowInGrid(InGrid.Nikdy)>
    Public Property HS As tHS Implements iPolSaldo.HS
        Get
            Return _HS
        End Get
        Set(ByVal Value As tHS)
            SetPropertyValue("HS", _HS, Value)
        End Set
    End Property

    Private _Zakazka As tPripad
    ''' <summary>
    '''  Zákazka
    ''' </summary>
    <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Zakazka", "Zákazka")> <ShowInGrid(InGrid.Nikdy)>
    Public Property Zakazka As tPripad Implements iPolSaldo.Zakazka
        Get
            Return _Zakazka
        End Get
        Set(ByVal Value As tPripad)
            SetPropertyValue("Zakazka", _Zakazka, Value)
        End Set
    End Property


    Private _poznamka As String

    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Poznamka", "Poznámka")> <ShowInGrid(InGrid.Nikdy), Size(200)>
    Public Property Poznamka As String Implements iPolSaldo.Poznamka
        Get
            Return _poznamka
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Poznamka", _poznamka, Value)
        End Set
    End Property

    Private _poznamkaZVypisu As String

    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "PoznamkaZVypisu", "Poznámka z výpisu")> <ShowInGrid(InGrid.Nikdy), Size(200)>
    Public Property PoznamkaZVypisu As String
        Get
            Return _poznamkaZVypisu
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("PoznamkaZVypisu", _poznamkaZVypisu, Value)
        End Set
    End Property


    Private _komu As String

    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Komu", "Komu")> <ShowInGrid(InGrid.Nikdy)>
    Public Property Komu As String
        Get
            Return _komu
        End Get
        Set(value As String)
            SetPropertyValue("Komu", _komu, value)
        End Set
    End Property

    Private _IbanPartnera As String

    <ShowInGrid(InGrid.Nikdy), DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "IBANPartnera", "IBANPartnera"), Size(39)>
    Public Property IBANPartnera As String
        Get
            Return _IbanPartnera
        End Get
        Set(value As String)
            SetPropertyValue("IBANPartnera", _IbanPartnera, value)
        End Set
    End Property

    Private _swiftPartnera As String

    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "SWIFT_BIC", "SWIFT kód BIC"), Size(11)>
    Public Property SwiftPartnera As String
        Get
            Return _swiftPartnera
        End Get
        Set(value As String)
            SetPropertyValue("SwiftPartnera", _swiftPartnera, value)
        End Set
    End Property

    ''' <summary>
    ''' Together with Uhrada it decides TypNorritec. A Saldo whose OidZdroj equals this line's Oid
    ''' marks the line as the claim's own source.
    ''' </summary>
    Private _saldo As tSaldo

    ''' <summary>
    '''  saldo, pre ktoré robíme úhradu
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Saldo", "Saldo")> <Nekopirovat>
    Public Property Saldo As tSaldo Implements iPolSaldo.Saldo
        Get
            Return _saldo
        End Get
        Set(ByVal Value As tSaldo)
            SetPropertyValue("Saldo", _saldo, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so XPO treats the referenced tSaldoPol as part of this line. Its presence drives
    ''' the S flag and gates the IBAN handling in OnSaving.
    ''' </summary>
    Private _Uhrada As tSaldoPol

    ''' <summary>
    ''' úhrada
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Uhrada", "Úhrada"), Aggregated> <ClearReference> <Nekopirovat>
    Public Property Uhrada As tSaldoPol Implements iPolSaldo.Uhrada
        Get
            Return _Uhrada
        End Get
        Set(ByVal Value As tSaldoPol)
            SetPropertyValue("Uhrada", _Uhrada, Value)
        End Set
    End Property

    ''' <summary>
    ''' The same expression serves database queries and, via EvaluateAlias, in-memory reads. It
    ''' gives a space when the account is not a saldo account, '!' when it is but there is no
    ''' Uhrada, and 'A' once one is set. Example: Ucet.Saldo true and Uhrada Nothing gives '!'.
    ''' </summary>
    <PersistentAlias("IIf(Ucet.Saldo=false,' ',IIf(IsNullOrEmpty(Uhrada),'!','A'))"), ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property S As String Implements iPolSaldo.S
        Get
            Return CStr(EvaluateAlias("S"))
        End Get
    End Property

    Private _organizacia As tOrganizacia
    Public Property Organizacia As tOrganizacia Implements iPolSaldo.Organizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, Value)
        End Set
    End Property

    Private _VS As String
    <Size(25)>
    Public Property VS As String Implements iPolSaldo.VS
        Get
            Return _VS
        End Get
        Set(value As String)
            SetPropertyValue("VS", _VS, value)
        End Set
    End Property

    Private _KS As String
    <Size(4)>
    Public Property KS As String
        Get
            Return _KS
        End Get
        Set(value As String)
            SetPropertyValue("KS", _KS, value)
        End Set
    End Property

    Private _SS As String
    <Size(25)>
    Public Property SS As String
        Get
            Return _SS
        End Get
        Set(value As String)
            SetPropertyValue("SS", _SS, value)
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base member so it can implement iPolSaldo.Uow, and returns the base value
    ''' unchanged.
    ''' </summary>
    Public Shadows ReadOnly Property Uow As UnitOfWorkEcoSun Implements iPolSaldo.Uow
        Get
            Return MyBase.Uow
        End Get
    End Property

    Private _zhodaParovania As eSaldoParovanieZhoda
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "ZhodaParovania", "Zhoda párovania"), Nekopirovat>
    Public Property ZhodaParovania As eSaldoParovanieZhoda
        Get
            Return _zhodaParovania
        End Get
        Set(value As eSaldoParovanieZhoda)
            SetPropertyValue("ZhodaParovania", _zhodaParovania, value)
        End Set
    End Property
    ''' <summary>
    ''' One-line log text of bank number, document number, date as d.M.yyyy, amount and note. A
    ''' missing parent or bank leaves those parts blank instead of failing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{BankovyDoklad?.Banka?.Cislo} {BankovyDoklad?.CisloDokladu.ToString} {Datum.ToString("d.M.yyyy")} {Ciastka.ToString} {Poznamka}"
        End Get
    End Property

    ''' <summary>
    ''' Not stored. Each instance starts with False and only iPolSaldo consumers read or set it.
    ''' </summary>
    <NonPersistent> Public Property ValidujSaldo As Boolean = False Implements iPolSaldo.ValidujSaldo

    ''' <summary>
    ''' Either amount above zero gives Príjem. Zero or negative in both gives Výdaj, e.g. Ciastka 0
    ''' with CiastkaCM 0 counts as Výdaj.
    ''' </summary>
    Public ReadOnly Property TypPlatby As eTypPlatbySaldo Implements iPolSaldo.TypPlatby
        Get
            Return If(Ciastka > 0 Or CiastkaCM > 0, eTypPlatbySaldo.Príjem, eTypPlatbySaldo.Výdaj)
        End Get
    End Property

    ''' <summary>
    ''' Every bank line reports PP, whatever its content.
    ''' </summary>
    Public ReadOnly Property FormaUhrady As eFormaUhrady Implements iPolSaldo.FormaUhrady
        Get
            Return eFormaUhrady.PP
        End Get
    End Property

    Public ReadOnly Property CisloDokladu As Long Implements iPolSaldo.CisloDokladu
        Get
            Return BankovyDoklad.CisloDokladu
        End Get
    End Property


    Public ReadOnly Property DruhDokladu As tDruhUctDokladu Implements iPolSaldo.DruhDokladu
        Get
            Return BankovyDoklad.DruhDokladu
        End Get
    End Property

    Public ReadOnly Property TypNorritec As eSaldoPolTyp Implements iPolSaldo.TypNorritec
        Get
            ' The order matters. A line whose Saldo was created from its own Oid and that has no
            ' Uhrada is a claim. Saldo together with Uhrada is a payment. With neither, the
            ' template's ZapisDoNorritec decides if it is set. Every other case falls back to Úhrada.
            If Saldo IsNot Nothing And Uhrada Is Nothing Then
                If Saldo.OidZdroj = Oid Then
                    Return eSaldoPolTyp.Predpis
                End If
            End If
            If Saldo IsNot Nothing And Uhrada IsNot Nothing Then
                Return eSaldoPolTyp.Úhrada
            End If
            If Saldo Is Nothing And Uhrada Is Nothing And PredkontaciaPU IsNot Nothing Then
                If PredkontaciaPU.ZapisDoNorritec <> eSaldoPolTyp.Žiadny Then
                    Return PredkontaciaPU.ZapisDoNorritec
                End If
            End If
            Return eSaldoPolTyp.Úhrada
        End Get
    End Property

    ''' <summary>
    ''' Fixed to True, so iPolSaldo consumers always see splitting allowed for bank lines.
    ''' </summary>
    Public ReadOnly Property PovolenyRozdel As Boolean Implements iPolSaldo.PovolenyRozdel
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' False when there is no parent. This flag alone decides whether OnChanged derives Ciastka
    ''' from CiastkaCM and Kurz.
    ''' </summary>
    Public ReadOnly Property Devizova As Boolean Implements iPolSaldo.Devizova
        Get
            Return If(BankovyDoklad?.Banka.Devizova, False)
        End Get
    End Property

    ''' <summary>
    ''' The base is zero whenever the 0.8% tax applies, which keeps the two taxes exclusive.
    ''' Otherwise it is the negated amount capped at 10000. Examples: Ciastka -25000 gives 10000,
    ''' Ciastka -3000 gives 3000, and Ciastka 500 gives -500, since only an upper cap is applied.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Základ dane 0,4%", "Základ dane 0,4%"), ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property ZakladDane04 As Decimal
        Get
            If Dan08 <> 0 Then
                Return 0
            End If
            ' Outgoing payments are negative, so negating turns them into a positive base.
            Dim a = -Ciastka
            Dim b = 10000
            If a > b Then Return b
            Return a
        End Get
    End Property

    ''' <summary>
    ''' The negated amount without the 10000 cap of ZakladDane04. Dan08 uses this as its base.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Reálny základ dane", "Reálny základ dane"), ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property RealnyZakladDane As Decimal
        Get
            Return -Ciastka
        End Get
    End Property

    ''' <summary>
    ''' Zero for a line whose Poznamka equals that exact literal, where Dan08 applies instead.
    ''' Otherwise 0.4% of the capped base, e.g. a base of 10000 gives 40.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Daň 0,4%", "Daň 0,4%"), ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property Dan04 As Decimal
        Get
            If Poznamka = "nákup CZK -prevod CZK" Then
                Return 0
            End If
            Return ZakladDane04 * 0.004D
        End Get
    End Property

    ''' <summary>
    ''' Only for the exact note literal: 0.8% of the uncapped base, e.g. Ciastka -5000 gives 40. Any
    ''' other note gives 0, which in turn lets ZakladDane04 apply.
    ''' </summary>
    <DXDisplayName(GetType(tBankovyDokladPol), "EcoSunDataRes", "Daň 0,8%", "Daň 0,8%"), ShowInGrid(InGrid.Nikdy)>
    Public ReadOnly Property Dan08 As Decimal
        Get
            If Poznamka = "nákup CZK -prevod CZK" Then
                Return RealnyZakladDane * 0.008D
            End If
            Return 0
        End Get
    End Property


    Private _APITB_IdTransakcie As String
    <Size(250)>
    <DXDisplayName(GetType(tBanka), "EcoSunDataRes", "APITB_IdTransakcie", "Id transakcie")>
    Public Property APITB_IdTransakcie As String
        Get
            Return _APITB_IdTransakcie
        End Get
        Set(value As String)
            SetPropertyValue("APITB_IdTransakcie", _APITB_IdTransakcie, value)
        End Set
    End Property

    ''' <summary>
    ''' The base handler runs first. With AplikacnaLogikaVypnuta set, values are stored as given and
    ''' nothing cascades. The assignments below go back through SetPropertyValue and re-enter this
    ''' method. For example, a Kurz change sets Ciastka, which runs PrepoctyPoZmeneCiastky and
    ''' re-sums the parent.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If
        If propertyName = "Ucet" Then
            ' The HS is copied only when the new account carries one. Otherwise the line keeps its
            ' current HS.
            If Ucet?.HS IsNot Nothing Then
                HS = Ucet.HS
                EndEdit()
            End If
        End If
        If propertyName = "PredkontaciaPU" Then
            NastavPodlaPredkontacie()
        End If
        If propertyName = "Ciastka" Then
            PrepoctyPoZmeneCiastky()
        End If
        If propertyName = "Kurz" Then
            ' The EUR amount comes from CiastkaCM and Kurz, rounded with X2. The assignment
            ' re-enters OnChanged under "Ciastka", so the parent's totals follow as well.
            If Devizova Then
                Ciastka = PrepoctyOasis.DajCenuZoZahranicnej(CiastkaCM, Kurz, eZaokruhlenie.X2)
                EndEdit()
            End If
        End If
        If propertyName = "CiastkaCM" Then
            If Devizova Then
                Ciastka = PrepoctyOasis.DajCenuZoZahranicnej(CiastkaCM, Kurz, eZaokruhlenie.X2)
                EndEdit()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Does nothing when the template is cleared, so the previously filled values stay on the line.
    ''' </summary>
    Public Sub NastavPodlaPredkontacie()
        If PredkontaciaPU IsNot Nothing Then
            Ucet = PredkontaciaPU.Ucet
            ' The Ucet assignment above has already copied the account's HS through OnChanged.
            ' This line then replaces it with what DajHS picks from the account and the template's
            ' HS.
            HS = DataSpolfunEcoSun.DajHS(Ucet, PredkontaciaPU.HS)
            Zakazka = PredkontaciaPU.Zakazka
            Poznamka = PredkontaciaPU.Nazov
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Prepocet runs first, so the parent's totals are re-summed before the UI callback fires and
    ''' the callback sees the new sums.
    ''' </summary>
    Private Sub PrepoctyPoZmeneCiastky()
        Prepocet()
        If BankovyDoklad IsNot Nothing Then
            If BankovyDoklad.FuncAktualizujUI IsNot Nothing Then
                BankovyDoklad.FuncAktualizujUI.Invoke()
            End If
        End If
        EndEdit()
    End Sub

    ''' <summary>
    ''' Sumcen runs only when the object is neither loading nor saving, has a parent, and its unit
    ''' of work has application logic on. Values set while reading from or writing to the database
    ''' therefore do not re-sum the document.
    ''' </summary>
    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        If Not IsLoading And Not IsSaving And BankovyDoklad IsNot Nothing And Uow.AplikacnaLogikaVypnuta = False Then
            BankovyDoklad.Sumcen()

        End If
    End Sub

    ''' <summary>
    ''' Only for a matched line with a partner IBAN and an organization. The lookup is by IBAN
    ''' alone, so an existing account under another organization is reused unchanged. A missing one
    ''' is created in this line's unit of work and filled from the IBAN.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Exit Sub

        If Uhrada IsNot Nothing Then
            If Not String.IsNullOrEmpty(Me.IBANPartnera) And Organizacia IsNot Nothing Then
                Dim BU = Uow.FindObject(Of tBankovyUcet)(New BinaryOperator("IBAN", IBANPartnera))
                If BU Is Nothing Then
                    BU = New tBankovyUcet(Uow)
                    BU.Organizacia = Organizacia
                    BU.IBAN = IBANPartnera
                    BU.NaplnPoliaPodlaIBAN()
                End If
            End If
        End If
    End Sub

End Class

' Persistent line item of a meal invoice. It records the meals given under one employment
' relationship: how many, on which day, and the price of each meal split into employer, social
' fund and employee shares. PouziSadzbu copies those per-meal amounts from the linked rate, and
' OnSaving first runs OverVazbyASadzbu for the links and the period and then checks the amounts.
' Once ZamokSadzby has been saved as True it cannot be cleared, and the rate and amounts are
' frozen. The Suma* properties are computed on each read by multiplying a per-meal amount by
' PocetJedal.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<NazovTabulky("Položka stravovania", "Položky stravovania")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.ZadavanieRucne)>
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.Pam)>
Public Class tPamStravovaniePolozka
    Inherits XpoEcoSunRocna

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Parent invoice. OverVazbyASadzbu requires it. Its Jednotka must equal the rate's Jednotka,
    ''' its iRok and iMesiac set the month the meal date must fall in, and its Stav decides whether
    ''' the item may still be saved or deleted.
    ''' </summary>
    <Association("PamStravovanieFaktura-Polozky", GetType(tPamStravovanieFaktura))>
    Public Property Faktura As tPamStravovanieFaktura
        Get
            Return _faktura
        End Get
        Set(value As tPamStravovanieFaktura)
            ' Every persistent setter goes through SetPropertyValue, so XPO sees the change.
            ' OnSaving then compares current values with GetOldValue to detect a changed rate or
            ' locked amounts.
            SetPropertyValue("Faktura", _faktura, value)
        End Set
    End Property
    Private _faktura As tPamStravovanieFaktura

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "PracovnyPomer", "Pracovný pomer")>
    <ShowInGrid()>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue("PracovnyPomer", _pracovnyPomer, value)
        End Set
    End Property
    Private _pracovnyPomer As tPamPracovnyPomer

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "Sadzba", "Sadzba")>
    <ShowInGrid()>
    Public Property Sadzba As tPamStravovaciaCena
        Get
            Return _sadzba
        End Get
        Set(value As tPamStravovaciaCena)
            SetPropertyValue("Sadzba", _sadzba, value)
        End Set
    End Property
    Private _sadzba As tPamStravovaciaCena

    ''' <summary>
    ''' Optional. When set, it must fall inside the invoice month, and the rate must be valid on
    ''' that day. When empty, the rate must cover the whole month instead.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "DatumPoskytnutia", "Dátum jedla")>
    <ShowInGrid()>
    Public Property DatumPoskytnutia As Date?
        Get
            Return _datumPoskytnutia
        End Get
        Set(value As Date?)
            SetPropertyValue("DatumPoskytnutia", _datumPoskytnutia, value)
        End Set
    End Property
    Private _datumPoskytnutia As Date?

    ''' <summary>
    ''' Starts at 1 from AfterConstruction and must be above zero on save. Each Suma* total
    ''' multiplies by it.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "PocetJedal", "Počet jedál")>
    <ShowInGrid()>
    Public Property PocetJedal As Integer
        Get
            Return _pocetJedal
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetJedal", _pocetJedal, value)
        End Set
    End Property
    Private _pocetJedal As Integer

    ''' <summary>
    ''' Must be positive, in whole cents, and exactly equal to the sum of the three per-meal shares
    ''' below.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "CenaJedla", "Cena jedla / ks")>
    <ShowInGrid()>
    Public Property CenaJedla As Decimal
        Get
            Return _cenaJedla
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaJedla", _cenaJedla, value)
        End Set
    End Property
    Private _cenaJedla As Decimal

    ''' <summary>
    ''' Besides the cent and non-negative checks, OnSaving requires it to equal the value
    ''' tPamStravovaciaCena.VypocitajPrispevokZamestnavatela returns for CenaJedla.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "PrispevokZamestnavatelaJedlo", "Zamestnávateľ / ks")>
    <ShowInGrid()>
    Public Property PrispevokZamestnavatelaJedlo As Decimal
        Get
            Return _prispevokZamestnavatelaJedlo
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokZamestnavatelaJedlo", _prispevokZamestnavatelaJedlo, value)
        End Set
    End Property
    Private _prispevokZamestnavatelaJedlo As Decimal

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "PrispevokSocFondJedlo", "Sociálny fond / ks")>
    <ShowInGrid()>
    Public Property PrispevokSocFondJedlo As Decimal
        Get
            Return _prispevokSocFondJedlo
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokSocFondJedlo", _prispevokSocFondJedlo, value)
        End Set
    End Property
    Private _prispevokSocFondJedlo As Decimal

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "DoplatokZamestnancaJedlo", "Zamestnanec / ks")>
    <ShowInGrid()>
    Public Property DoplatokZamestnancaJedlo As Decimal
        Get
            Return _doplatokZamestnancaJedlo
        End Get
        Set(value As Decimal)
            SetPropertyValue("DoplatokZamestnancaJedlo", _doplatokZamestnancaJedlo, value)
        End Set
    End Property
    Private _doplatokZamestnancaJedlo As Decimal

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "Zdroj", "Zdroj")>
    <ShowInGrid()>
    Public Property Zdroj As enumPamZdrojStravovaniePolozka
        Get
            Return _zdroj
        End Get
        Set(value As enumPamZdrojStravovaniePolozka)
            SetPropertyValue("Zdroj", _zdroj, value)
        End Set
    End Property
    Private _zdroj As enumPamZdrojStravovaniePolozka

    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "IdentifikatorImportu", "Identifikátor importu")>
    <Size(100)>
    Public Property IdentifikatorImportu As String
        Get
            Return _identifikatorImportu
        End Get
        Set(value As String)
            SetPropertyValue("IdentifikatorImportu", _identifikatorImportu, value)
        End Set
    End Property
    Private _identifikatorImportu As String

    ''' <summary>
    ''' Indexed. Required, and not blank, only when Zdroj is Import.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "OdtlacokImportu", "Odtlačok dávky")>
    <Size(64)>
    <Indexed()>
    Public Property OdtlacokImportu As String
        Get
            Return _odtlacokImportu
        End Get
        Set(value As String)
            SetPropertyValue("OdtlacokImportu", _odtlacokImportu, value)
        End Set
    End Property
    Private _odtlacokImportu As String

    ''' <summary>
    ''' One-way lock. After it is saved as True, a later save throws if it is cleared or if Sadzba
    ''' or any of the four per-meal amounts differs from the stored value. PouziSadzbu refuses to
    ''' run while it is set.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "ZamokSadzby", "Zámok sadzby")>
    <ShowInGrid()>
    Public Property ZamokSadzby As Boolean
        Get
            Return _zamokSadzby
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZamokSadzby", _zamokSadzby, value)
        End Set
    End Property
    Private _zamokSadzby As Boolean

    ''' <summary>
    ''' Optional. When it has a value, it must be non-negative and in whole cents. Nothing else in
    ''' this class reads it.
    ''' </summary>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "PouzityLimit", "Použitý limit / ks")>
    Public Property PouzityLimit As Decimal?
        Get
            Return _pouzityLimit
        End Get
        Set(value As Decimal?)
            SetPropertyValue("PouzityLimit", _pouzityLimit, value)
        End Set
    End Property
    Private _pouzityLimit As Decimal?

    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "MenoPriezvisko", "Meno a priezvisko")>
    Public ReadOnly Property MenoPriezvisko As String
        Get
            ' Returns an empty string instead of Nothing when the relationship or its employee is
            ' missing, so the grid shows a blank cell.
            Return If(PracovnyPomer Is Nothing OrElse PracovnyPomer.Zamestnanec Is Nothing,
                String.Empty,
                PracovnyPomer.Zamestnanec.CeleMeno)
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "SumaJedal", "Suma jedál")>
    Public ReadOnly Property SumaJedal As Decimal
        Get
            ' Not stored. For example, 3 meals at 4.50 give 13.50. The three totals below follow
            ' the same pattern with their own share.
            Return CenaJedla * PocetJedal
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "SumaZamestnavatel", "Zamestnávateľ spolu")>
    Public ReadOnly Property SumaZamestnavatel As Decimal
        Get
            Return PrispevokZamestnavatelaJedlo * PocetJedal
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "SumaSocFond", "Sociálny fond spolu")>
    Public ReadOnly Property SumaSocFond As Decimal
        Get
            Return PrispevokSocFondJedlo * PocetJedal
        End Get
    End Property

    <NonPersistent()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamStravovaniePolozka), "EcoSunDataRes", "SumaZamestnanec", "Zamestnanec spolu")>
    Public ReadOnly Property SumaZamestnanec As Decimal
        Get
            Return DoplatokZamestnancaJedlo * PocetJedal
        End Get
    End Property

    ''' <summary>
    ''' Defaults for newly created objects: one meal, entered by hand. Code that sets Zdroj to
    ''' Import must also fill OdtlacokImportu, or the save fails.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        PocetJedal = 1
        Zdroj = enumPamZdrojStravovaniePolozka.Rucne
    End Sub

    ''' <summary>
    ''' Copies the four per-meal amounts from the rate, but only after the full check with the
    ''' rate's validity enforced, so a rate that is not valid for the date or month is never
    ''' applied. It checks neither the sum nor the employer share; OnSaving does that.
    ''' </summary>
    Public Sub PouziSadzbu()
        If ZamokSadzby Then Throw New ExceptionValidaciaCommit("Uzamknutú sadzbu nemožno prepočítať.")
        OverVazbyASadzbu(True)
        CenaJedla = Sadzba.CenaJedla
        PrispevokZamestnavatelaJedlo = Sadzba.PrispevokZamestnavatela
        PrispevokSocFondJedlo = Sadzba.PrispevokSocFond
        DoplatokZamestnancaJedlo = Sadzba.DoplatokZamestnanca
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure throws. The period check at the iRok and
    ''' iMesiac line has to come before the date arithmetic, because New Date would fail on a month
    ''' outside 1–12. When vyzadujAktualnuSadzbu is False, only the rate's validity is skipped; the
    ''' links, supplier, period, closed-invoice and date-in-month checks still apply.
    ''' </summary>
    Private Sub OverVazbyASadzbu(vyzadujAktualnuSadzbu As Boolean)
        If Faktura Is Nothing Then Throw New ExceptionValidaciaCommit("Položka musí patriť faktúre.")
        If PracovnyPomer Is Nothing Then Throw New ExceptionValidaciaCommit("Položka musí mať pracovný pomer.")
        If Sadzba Is Nothing Then Throw New ExceptionValidaciaCommit("Položka musí mať sadzbu.")
        If Not Equals(Sadzba.Jednotka, Faktura.Jednotka) Then Throw New ExceptionValidaciaCommit("Sadzba patrí inému dodávateľovi ako faktúra.")
        If Faktura.iRok < 2000 OrElse Faktura.iMesiac < 1 OrElse Faktura.iMesiac > 12 Then Throw New ExceptionValidaciaCommit("Faktúra nemá platné mzdové obdobie.")
        If Faktura.Stav = enumPamStavStravovanieFaktura.Uzavreta Then Throw New ExceptionValidaciaCommit("Položky uzavretej faktúry nemožno meniť.")
        ' First and last day of the invoice month. Adding a month and subtracting a day gives, for
        ' example, the 30th for month 4 and the 28th or 29th for month 2.
        Dim platiOd = New Date(Faktura.iRok, Faktura.iMesiac, 1)
        Dim platiDo = platiOd.AddMonths(1).AddDays(-1)
        If DatumPoskytnutia.HasValue Then
            ' The comparison uses .Date, so a time part on the meal date cannot push it outside
            ' the range.
            If DatumPoskytnutia.Value.Date < platiOd OrElse DatumPoskytnutia.Value.Date > platiDo Then Throw New ExceptionValidaciaCommit("Dátum jedla nepatrí do mzdového obdobia faktúry.")
            If vyzadujAktualnuSadzbu AndAlso Not Sadzba.PlatiPre(DatumPoskytnutia.Value) Then Throw New ExceptionValidaciaCommit("Sadzba nie je platná v deň jedla.")
        Else
            ' With no meal date, the rate must be active, start on or before the first day of the
            ' month, and, if it has an end, not end before the last day. A rate that ends on the
            ' 20th therefore fails.
            Dim sadzbaNeplatiCelyMesiac = vyzadujAktualnuSadzbu AndAlso
                (Not (Sadzba.Aktivna AndAlso Sadzba.PlatiOd.Date <= platiOd) OrElse
                (Sadzba.PlatiDo.HasValue AndAlso Sadzba.PlatiDo.Value.Date < platiDo))
            If sadzbaNeplatiCelyMesiac Then Throw New ExceptionValidaciaCommit("Bez dátumu jedla musí sadzba platiť celý mzdový mesiac.")
        End If
    End Sub

    ''' <summary>
    ''' Deleted objects skip all validation. The rate's validity is enforced only for a new item or
    ''' a changed rate, so an already saved item keeps passing even after its rate has expired.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If IsDeleted Then
            MyBase.OnSaving()
            Return
        End If
        OverVazbyASadzbu(Session.IsNewObject(Me) OrElse Not Equals(GetOldValue(NameOf(Sadzba), Nothing), Sadzba))
        ' The lock is read from the stored old value, and only for existing items. A new item may
        ' therefore be saved already locked with any amounts that pass the remaining checks.
        Dim existujucaPolozka = Not Session.IsNewObject(Me)
        Dim staraZamokSadzby = existujucaPolozka AndAlso CBool(GetOldValue(NameOf(ZamokSadzby), False))
        If staraZamokSadzby AndAlso Not ZamokSadzby Then Throw New ExceptionValidaciaCommit("Zámok sadzby je nevratný.")
        ' GetOldValue returns Object, so Equals(Object, Object) compares the boxed stored value
        ' with the current one by value.
        If staraZamokSadzby AndAlso (
            Not Equals(GetOldValue(NameOf(Sadzba), Nothing), Sadzba) OrElse
            Not Equals(GetOldValue(NameOf(CenaJedla), Nothing), CenaJedla) OrElse
            Not Equals(GetOldValue(NameOf(PrispevokZamestnavatelaJedlo), Nothing), PrispevokZamestnavatelaJedlo) OrElse
            Not Equals(GetOldValue(NameOf(PrispevokSocFondJedlo), Nothing), PrispevokSocFondJedlo) OrElse
            Not Equals(GetOldValue(NameOf(DoplatokZamestnancaJedlo), Nothing), DoplatokZamestnancaJedlo)) Then Throw New ExceptionValidaciaCommit("Uzamknutú sadzbu ani jej uložené príspevky nemožno meniť.")
        If PocetJedal <= 0 Then Throw New ExceptionValidaciaCommit("Počet jedál musí byť kladný.")
        ' Decimal.Round(x, 2) <> x rejects sub-cent amounts such as 4.505. The shares may be zero,
        ' but the price may not.
        If CenaJedla <= 0 OrElse Decimal.Round(CenaJedla, 2) <> CenaJedla Then Throw New ExceptionValidaciaCommit("Cena jedla musí byť kladná suma v eurocentoch.")
        If PrispevokZamestnavatelaJedlo < 0 OrElse Decimal.Round(PrispevokZamestnavatelaJedlo, 2) <> PrispevokZamestnavatelaJedlo Then Throw New ExceptionValidaciaCommit("Príspevok zamestnávateľa musí byť suma v eurocentoch.")
        If PrispevokSocFondJedlo < 0 OrElse Decimal.Round(PrispevokSocFondJedlo, 2) <> PrispevokSocFondJedlo Then Throw New ExceptionValidaciaCommit("Príspevok SF musí byť suma v eurocentoch.")
        If DoplatokZamestnancaJedlo < 0 OrElse Decimal.Round(DoplatokZamestnancaJedlo, 2) <> DoplatokZamestnancaJedlo Then Throw New ExceptionValidaciaCommit("Doplatok zamestnanca musí byť suma v eurocentoch.")
        ' Exact equality with no tolerance. For example, shares of 2.00, 0.50 and 2.00 pass only
        ' with a price of 4.50.
        If CenaJedla <> PrispevokZamestnavatelaJedlo + PrispevokSocFondJedlo + DoplatokZamestnancaJedlo Then Throw New ExceptionValidaciaCommit("Príspevky na jedno jedlo nesúhlasia s cenou.")
        If PrispevokZamestnavatelaJedlo <> tPamStravovaciaCena.VypocitajPrispevokZamestnavatela(CenaJedla) Then Throw New ExceptionValidaciaCommit("Príspevok zamestnávateľa musí byť 55 % ceny zaokrúhlených nahor na cent.")
        ' Import source requires a non-blank batch fingerprint. Hand-entered items may leave it
        ' empty.
        If Zdroj = enumPamZdrojStravovaniePolozka.Import AndAlso String.IsNullOrWhiteSpace(OdtlacokImportu) Then Throw New ExceptionValidaciaCommit("Importovaná položka musí mať odtlačok dávky.")
        If PouzityLimit.HasValue AndAlso (PouzityLimit.Value < 0 OrElse Decimal.Round(PouzityLimit.Value, 2) <> PouzityLimit.Value) Then Throw New ExceptionValidaciaCommit("Použitý limit musí byť suma v eurocentoch.")
        ' Marks the rate as used on every non-deleted save that passes validation, after all
        ' checks, so a rejected item never marks it.
        Sadzba.Pouzita = True
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' A new, unsaved item, or one with no invoice, can always be deleted. Otherwise the invoice's
    ''' Stav must have the numeric value 0, so every other state blocks deletion.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Not Session.IsNewObject(Me) AndAlso
            Not Faktura Is Nothing AndAlso
            CInt(Faktura.Stav) <> 0 Then Throw New ExceptionValidaciaCommit("Položku potvrdenej alebo uzavretej faktúry nemožno vymazať.")

        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Short log text such as "3 × 4.50". The format uses the current culture, so the
            ' decimal separator can differ.
            Return PocetJedal.ToString + " × " + CenaJedla.ToString("0.00")
        End Get
    End Property

End Class

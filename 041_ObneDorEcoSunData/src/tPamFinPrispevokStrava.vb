' Models one employee's monthly meal-allowance record as an XPO persistent object: stored inputs
' for the planned advance and the actual entitlement, with derived amounts computed by
' PersistentAlias expressions and read through EvaluateAlias. The constructor picks the per-day
' limit that splits the employer entitlement into an untaxed and a taxed part, based on the
' application's current period. The settlement band compares advance with entitlement.
' ZalohaZostatok either reports the current month's difference or, for quarterly settlement, adds
' the differences of earlier months in the quarter, found in the same session.
' DajPocetPrispevkovZaDen converts a worked-hours value into an allowance count using the three
' level ranges from the global settings.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Finančný príspevok na stravu", "Finančný príspevok na stravu")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Uziv)>
<Aplikacia(eAplikaciaTyp.Mzdy)>
Public Class tPamFinPrispevokStrava
    Inherits XpoEcoSunRocna
    Implements iObdobie
    ''' <summary>
    ''' Instance field initializers run right after MyBase.New, so lAplikaciaData is already set
    ''' when the period is read below, and HranicaZdaneniaFP already holds its initializer value.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lRocMesic = lAplikaciaData.ROT.ObdobieRokMesiac
        ' The bounds are tested from highest to lowest, so the first bound the period reaches
        ' wins; a period below every bound keeps the field's initializer value.
        If lRocMesic >= 202612 Then
            HranicaZdaneniaFP = 5.39D
        ElseIf lRocMesic >= 202512 Then
            HranicaZdaneniaFP = 5.12D
        ElseIf lRocMesic >= 202504 Then
            HranicaZdaneniaFP = 4.84D
        ElseIf lRocMesic >= 202409 Then
            HranicaZdaneniaFP = 4.57D
        ElseIf lRocMesic >= 202310 Then
            HranicaZdaneniaFP = 4.29D
        ElseIf lRocMesic >= 202306 Then
            HranicaZdaneniaFP = 4.02D
        ElseIf lRocMesic >= 202301 Then
            HranicaZdaneniaFP = 3.74D
        ElseIf lRocMesic >= 202209 Then
            HranicaZdaneniaFP = 3.52D
        ElseIf lRocMesic >= 202205 Then
            HranicaZdaneniaFP = 3.3D
        ElseIf lRocMesic >= 202101 Then
            HranicaZdaneniaFP = 2.81D
        End If
    End Sub
    ''' <summary>
    ''' Nastavenia FP na stravovanie
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            ' DirectCast throws InvalidCastException if the application data is not an
            ' AplikaciaDataEcosun instance.
            Return DirectCast(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property
    ''' <summary>
    ''' Supplies the period read by the constructor and the settings read by ZostatokZalohy.
    ''' </summary>
    Private lAplikaciaData As AplikaciaData = AplikaciaDataEcoSun

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ' vypocet prispevku
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PracPomer", "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            ' SetPropertyValue stores the new value and raises XPO change notification, so the
            ' aliases built on these fields re-evaluate on the next read.
            SetPropertyValue("PracPomer", _pracPomer, value)
        End Set
    End Property
    Private _pracPomer As tPamPracovnyPomer

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "Mesiac", "Mesiac")>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property
    Private _mesiac As Integer

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "Rok", "Rok")>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property
    Private _rok As Integer

    ''' <summary>
    ''' None of the aliases here use this value; the advance amounts multiply by PlanPocPrispevkov
    ''' instead.
    ''' </summary>
    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PlanovanyPocetDni", "Plánovaný počet dní")>
    Public Property PlanovanyPocetDni As Decimal
        Get
            Return _planovanyPocetDni
        End Get
        Set(value As Decimal)
            SetPropertyValue("PlanovanyPocetDni", _planovanyPocetDni, value)
        End Set
    End Property
    Private _planovanyPocetDni As Decimal

    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PlanPocPrispevkov", "Plánovaný počet príspevkov")>
    Public Property PlanPocPrispevkov As Decimal
        Get
            Return _planPocPrispevkov
        End Get
        Set(value As Decimal)
            SetPropertyValue("PlanPocPrispevkov", _planPocPrispevkov, value)
        End Set
    End Property
    Private _planPocPrispevkov As Decimal

    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokZamtelDen", "Príspevok zamestnávateľ / deň")>
    Public Property PrispevokZamtelDen As Decimal
        Get
            Return _prispevokZamtelDen
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokZamtelDen", _prispevokZamtelDen, value)
        End Set
    End Property
    Private _prispevokZamtelDen As Decimal

    ''' <summary>
    ''' Rounded to two places per part, for example 3.10 per day times 20 planned allowances gives
    ''' 62.00.
    ''' </summary>
    <Band("Záloha", "")>
    <ShowInGrid()>
    <PersistentAlias("Round(PrispevokZamtelDen*PlanPocPrispevkov, 2)")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokZtelZaloha", "Príspevok zamestnávateľ záloha")>
    Public ReadOnly Property PrispevokZtelZaloha As Decimal
        Get
            Return EvaluateAlias("PrispevokZtelZaloha")
        End Get
    End Property

    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokSocFondDen", "Príspevok SF / deň")>
    Public Property PrispevokSocFondDen As Decimal
        Get
            Return _prispevokSocFondDen
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokSocFondDen", _prispevokSocFondDen, value)
        End Set
    End Property
    Private _prispevokSocFondDen As Decimal

    <Band("Záloha", "")>
    <ShowInGrid()>
    <PersistentAlias("Round(PrispevokSocFondDen*PlanPocPrispevkov, 2)")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokSFZaloha", "Príspevok SF záloha")>
    Public ReadOnly Property PrispevokSFZaloha As Decimal
        Get
            Return EvaluateAlias("PrispevokSFZaloha")
        End Get
    End Property

    ''' <summary>
    ''' Sums the already rounded parts, so no further rounding is needed.
    ''' </summary>
    <Band("Záloha", "")>
    <ShowInGrid()>
    <PersistentAlias("PrispevokSFZaloha+PrispevokZtelZaloha")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "FinPrispevokZaloha", "Finančný príspevok záloha")>
    Public ReadOnly Property FinPrispevokZaloha As Decimal
        Get
            Return EvaluateAlias("FinPrispevokZaloha")
        End Get
    End Property

    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "DoplatokZamnecNaDen", "Doplatok zamestnanec za deň")>
    Public Property DoplatokZamnecNaDen As Decimal
        Get
            Return _doplatokZamnecNaDen
        End Get
        Set(value As Decimal)
            SetPropertyValue("DoplatokZamnecNaDen", _doplatokZamnecNaDen, value)
        End Set
    End Property
    Private _doplatokZamnecNaDen As Decimal

    <Band("Záloha", "")>
    <ShowInGrid()>
    <PersistentAlias("Round(DoplatokZamnecNaDen*PlanPocPrispevkov, 2)")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "DoplatokZamestnanec", "Doplatok zamestnanec")>
    Public ReadOnly Property DoplatokZamestnanec As Decimal
        Get
            Return EvaluateAlias("DoplatokZamestnanec")
        End Get
    End Property

    ''' <summary>
    ''' Same as FinPrispevokZaloha plus the employee's own supplement, giving the amount loaded for
    ''' the period.
    ''' </summary>
    <Band("Záloha", "")>
    <ShowInGrid()>
    <PersistentAlias("PrispevokSFZaloha+PrispevokZtelZaloha+DoplatokZamestnanec")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "ZalohaNaGastroKartu", "Záloha na Gastro kartu")>
    Public ReadOnly Property ZalohaNaGastroKartu As Decimal
        Get
            Return EvaluateAlias("ZalohaNaGastroKartu")
        End Get
    End Property

    ' vypocet naroku prispevku
    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokZamtelDenNarok", "Príspevok (nárok) zamestnávateľ / deň")>
    Public Property PrispevokZamtelDenNarok As Decimal
        Get
            Return _prispevokZamtelDenNarok
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokZamtelDenNarok", _prispevokZamtelDenNarok, value)
        End Set
    End Property
    Private _prispevokZamtelDenNarok As Decimal

    <Band("Záloha", "")>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokSocFondDenNarok", "Príspevok (nárok) SF / deň")>
    Public Property PrispevokSocFondDenNarok As Decimal
        Get
            Return _prispevokSocFondDenNarok
        End Get
        Set(value As Decimal)
            SetPropertyValue("PrispevokSocFondDenNarok", _prispevokSocFondDenNarok, value)
        End Set
    End Property
    Private _prispevokSocFondDenNarok As Decimal

    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PocetOdpracDni", "Počet odpracovaných dní")>
    <ShowInGrid()>
    Public Property PocetOdpracDni As Decimal
        Get
            Return _pocetOdpracDni
        End Get
        Set(value As Decimal)
            SetPropertyValue("PocetOdpracDni", _pocetOdpracDni, value)
        End Set
    End Property
    Private _pocetOdpracDni As Decimal

    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "NarokPocetFinPrisp", "Počet fin. prísp. nárok")>
    <ShowInGrid()>
    Public Property NarokPocetFinPrisp As Decimal
        Get
            Return _narokPocetFinPrisp
        End Get
        Set(value As Decimal)
            SetPropertyValue("NarokPocetFinPrisp", _narokPocetFinPrisp, value)
        End Set
    End Property
    Private _narokPocetFinPrisp As Decimal

    ''' <summary>
    ''' ReadOnly in VB still allows assignment in the constructor, which overwrites this value when
    ''' the period reaches a bound.
    ''' </summary>
    Private ReadOnly HranicaZdaneniaFP As Decimal = 2.81D
    ''' <summary>
    ''' Wrapped in a property so the alias expressions below can refer to the limit by name.
    ''' </summary>
    Private ReadOnly Property HranicaZdanovaniaPrispevku As Decimal
        Get
            Return HranicaZdaneniaFP
        End Get
    End Property

    ''' <summary>
    ''' Caps the daily employer entitlement at the limit before multiplying; with 6.00 per day, a
    ''' limit of 5.00 and 20 allowances this gives 100.00.
    ''' </summary>
    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "NarokZamestnavatel", "Nárok zamestnávateľ")>
    <PersistentAlias("Round(Iif(PrispevokZamtelDenNarok>HranicaZdanovaniaPrispevku,HranicaZdanovaniaPrispevku, PrispevokZamtelDenNarok)*NarokPocetFinPrisp, 2)")>
    <ShowInGrid()>
    Public ReadOnly Property NarokZamestnavatel As Decimal
        Get
            Return EvaluateAlias("NarokZamestnavatel")
        End Get
    End Property

    ''' <summary>
    ''' Only the part above the limit, so with the same numbers this gives (6.00 - 5.00) * 20 =
    ''' 20.00; below or at the limit it is 0.
    ''' </summary>
    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "NarokZamestnavatelZdan", "Nárok zamestnávateľ zdanit")>
    <PersistentAlias("Round(Iif(PrispevokZamtelDenNarok>HranicaZdanovaniaPrispevku,PrispevokZamtelDenNarok-HranicaZdanovaniaPrispevku,0)*NarokPocetFinPrisp, 2)")>
    <ShowInGrid()>
    Public ReadOnly Property NarokZamestnavatelZdan As Decimal
        Get
            Return EvaluateAlias("NarokZamestnavatelZdan")
        End Get
    End Property

    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "NarokSocFond", "Nárok SF")>
    <PersistentAlias("Round(PrispevokSocFondDenNarok*NarokPocetFinPrisp, 2)")>
    <ShowInGrid()>
    Public ReadOnly Property NarokSocFond As Decimal
        Get
            Return EvaluateAlias("NarokSocFond")
        End Get
    End Property

    ''' <summary>
    ''' The capped and taxed employer parts add back to the full daily rate times the count, apart
    ''' from rounding, so this is the whole entitlement with the social fund part.
    ''' </summary>
    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "NarokNaPrispevok", "Nárok na finančný príspevok")>
    <PersistentAlias("NarokSocFond+NarokZamestnavatel+NarokZamestnavatelZdan")>
    <ShowInGrid()>
    Public ReadOnly Property NarokNaPrispevok As Decimal
        Get
            Return EvaluateAlias("NarokNaPrispevok")
        End Get
    End Property

    <Band("Nárok", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "ManualnyZapisNaroku", "Manuálny zápis nároku")>
    <ShowInGrid()>
    Public Property ManualnyZapisNaroku As Boolean
        Get
            Return _manualnyZapisNaroku
        End Get
        Set(value As Boolean)
            SetPropertyValue("ManualnyZapisNaroku", _manualnyZapisNaroku, value)
        End Set
    End Property
    Private _manualnyZapisNaroku As Boolean

    ''' <summary>
    ''' These texts equal the literal Band attribute arguments in this class; the attributes do not
    ''' reference the constants, so a changed band name must be changed in both places.
    ''' </summary>
    Public Const STR_BandZaloha As String = "Záloha"
    Public Const STR_BandNarok As String = "Nárok"
    Public Const Str_BandVyrovnanie As String = "Vyrovnanie"

    ''' <summary>
    ''' A positive value means the advance exceeded the entitlement; a negative value means the
    ''' entitlement was higher.
    ''' </summary>
    <Band("Vyrovnanie", "")>
    <PersistentAlias("FinPrispevokZaloha-NarokNaPrispevok")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "RozdielFinPrisp", "Rozdiel (záloha-nárok)")>
    <ShowInGrid()>
    Public ReadOnly Property RozdielFinPrisp As Decimal
        Get
            Return EvaluateAlias("RozdielFinPrisp")
        End Get
    End Property

    ''' <summary>
    ''' Subtracts both employer entitlement parts, so the taxed excess is settled against the
    ''' employer advance too.
    ''' </summary>
    <Band("Vyrovnanie", "")>
    <PersistentAlias("PrispevokZtelZaloha-NarokZamestnavatel-NarokZamestnavatelZdan")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "RozdielFinPrispZtel", "Rozdiel zamestnavateľ")>
    <ShowInGrid()>
    Public ReadOnly Property RozdielFinPrispZtel As Decimal
        Get
            Return EvaluateAlias("RozdielFinPrispZtel")
        End Get
    End Property

    <Band("Vyrovnanie", "")>
    <PersistentAlias("PrispevokSFZaloha-NarokSocFond")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "RozdielFinPrispSF", "Rozdiel SF")>
    <ShowInGrid()>
    Public ReadOnly Property RozdielFinPrispSF As Decimal
        Get
            Return EvaluateAlias("RozdielFinPrispSF")
        End Get
    End Property

    ''' <summary>
    ''' Starts the accumulation at zero; ZostatokZalohy adds every difference it needs to this
    ''' value.
    ''' </summary>
    <Band("Vyrovnanie", "")>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "ZalohaZostatok", "Záloha zostatok")>
    <ShowInGrid()>
    Public ReadOnly Property ZalohaZostatok As Decimal
        Get
            Dim lVratit As Decimal = 0
            Return ZostatokZalohy(lVratit)
        End Get
    End Property

    ''' <summary>
    ''' The parameter is passed by value and used as the running total; callers get the result only
    ''' through the return value.
    ''' </summary>
    Private Function ZostatokZalohy(lVratit As Decimal) As Decimal
        ' With monthly settlement each month stands alone, so only the current difference counts.
        If PamNastaveniaGlobal.IntervalFinPrispStrava = enumIntervalFinPrispevokNaStravu.Mesacne Then
            lVratit = RozdielFinPrisp
        Else
            ' Quarterly settlement: the first month of a quarter reports only its own difference,
            ' the second adds one earlier month and the third adds two.
            Select Case iMesiac
                Case 2, 5, 8, 11
                    ' Suma zalohy z posledneho mesiaca  a rozdiel finPrispevok v aktualnom mesiaci
                    Dim lPredchadzajuci As tPamFinPrispevokStrava = Session.FindObject(Of tPamFinPrispevokStrava)(CriteriaOperator.Parse($"{"Mesiac"}=? And {NameOf(PracPomer)}=?", iMesiac - 1, PracPomer.Oid))
                    ' A missing earlier record contributes nothing; for month 5 the lookup is
                    ' month 4 for the same employment relation.
                    If lPredchadzajuci IsNot Nothing Then lVratit = lPredchadzajuci.RozdielFinPrisp
                    lVratit += RozdielFinPrisp
                Case 3, 6, 9, 12
                    ' Suma zaloh z poslednych dvoch mesiacov a rozdiel finPrispevok v aktualnom mesiaci
                    Dim lPredchadzajuci As tPamFinPrispevokStrava
                    ' Covers the two earlier months, for month 9 that is months 7 and 8;
                    ' differences of 1.50 and -0.50 plus a current 2.00 give 3.00.
                    For I As Integer = iMesiac - 2 To (iMesiac - 1)
                        lPredchadzajuci = Session.FindObject(Of tPamFinPrispevokStrava)(CriteriaOperator.Parse($"{"Mesiac"}=? And {NameOf(PracPomer)}=?", I, PracPomer.Oid))
                        ' Skipping missing months keeps the total made of the records that exist.
                        If lPredchadzajuci IsNot Nothing Then
                            lVratit += lPredchadzajuci.RozdielFinPrisp
                        End If
                    Next
                    lVratit += RozdielFinPrisp
                ' Months 1, 4, 7 and 10 open a quarter and have no earlier month to add.
                Case Else
                    lVratit = RozdielFinPrisp
            End Select
        End If
        Return lVratit
    End Function

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "PrispevokNaStravuSposob", "Spôsob príspevku na stravu")>
    Public Property PrispevokNaStravuSposob As enumSposobStravovania
        Get
            Return _prispevokNaStravuSposob
        End Get
        Set(value As enumSposobStravovania)
            SetPropertyValue("PrispevokNaStravuSposob", _prispevokNaStravuSposob, value)
        End Set
    End Property
    Private _prispevokNaStravuSposob As enumSposobStravovania

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamFinPrispevokStrava), "EcoSunDataRes", "ZamokHodnotyZaDen", "Uzamknutie hodnoty za deň")>
    Public Property ZamokHodnotyZaDen As Boolean
        Get
            Return _zamokHodnotyZaDen
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZamokHodnotyZaDen", _zamokHodnotyZaDen, value)
        End Set
    End Property
    Private _zamokHodnotyZaDen As Boolean

    ''' <summary>
    ''' Prevedie pocet odpracovanych hodin na prislusny pocet prispevkov
    ''' </summary>
    Public Shared Function DajPocetPrispevkovZaDen(ByRef in_PamGlobal As tNastaveniaPamGlobal, ByVal in_Hodnota As Decimal, Optional ByVal in_Pocet As Integer = 1, Optional ByVal in_MinPocet As Integer = 0) As Decimal
        ' Stays 0 when the value falls in no level, before the minimum is applied.
        Dim lVratit As Decimal = 0
        ' Level 1 is half-open, including Uroven1Od and excluding Uroven1Do, so a value equal to
        ' Uroven1Do can only match level 2.
        If in_Hodnota >= in_PamGlobal.Uroven1Od AndAlso in_Hodnota < in_PamGlobal.Uroven1Do Then
            ' in_Pocet multiplies the level value; with level 1 from 4 to 8, value 1 and in_Pocet
            ' 20, an input of 5 gives 20.
            lVratit = in_Pocet * in_PamGlobal.Uroven1Hodnota
        ElseIf in_Hodnota >= in_PamGlobal.Uroven2Od AndAlso in_Hodnota <= in_PamGlobal.Uroven2Do Then
            lVratit = in_Pocet * in_PamGlobal.Uroven2Hodnota
        ElseIf in_Hodnota > in_PamGlobal.Uroven3Od Then
            lVratit = in_Pocet * in_PamGlobal.Uroven3Hodnota
        End If
        ' in_MinPocet lifts any smaller result, including the 0 for an unmatched value, so the
        ' default of 0 leaves the result unchanged.
        If lVratit < in_MinPocet Then lVratit = in_MinPocet

        Return lVratit
    End Function

    ''' <summary>
    ''' Returns an empty text, so this record adds nothing to whatever the base class logs through
    ''' this property.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

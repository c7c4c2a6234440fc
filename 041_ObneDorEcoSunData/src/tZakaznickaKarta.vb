' Stores a customer card as an XPO object tied to a person or an organization, a card type and an
' aggregated collection of card movements. Stored fields go through SetPropertyValue so the
' session tracks edits. Credit and turnover totals are PersistentAlias expressions over the
' movements, so XPO can evaluate them in queries as well as in memory. The Vrat functions query
' this card's movements through its unit of work to get turnover over a day window, the
' entitlement excluding one receipt, a monthly limit remainder and a quantum-rounded entitlement.
' ObratovaZlavaPocetDni turns the type's month count into a day count for
' VratZakaznickaKartaObrat.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.FirmyObjektyLokality), NazovTabulky("Zákaznícka karta", "Zákaznícke karty")>
Public Class tZakaznickaKarta
    Inherits XpoEcoSun

    ''' <summary>
    ''' Upper sentinel for day counts: ObratovaZlavaPocetDni returns 0 at or above it, and
    ''' VratZakaznickaKartaObrat then ignores the date filter and sums every movement.
    ''' </summary>
    Private Const constPocetDniObratovaZlavaMax As Integer = 50000
    
    'moznost pretazenia formularov
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' Every new instance, including one XPO builds when loading, adds a
        ' tZakaznickaKartaValidator through ValidatorGlobal.PridajValidator and hands the returned
        ' object to InitValidator.
        Dim xvalid = ValidatorGlobal.PridajValidator(New tZakaznickaKartaValidator)
        InitValidator(xvalid)
    End Sub

    Private _cislo As String

    ''' <summary>
    ''' Číslo
    ''' </summary>
    <Indexed()>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Cislo), "Číslo")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue writes the backing field and raises the XPO change notification, so
            ' the unit of work saves the new value on commit.
            SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    Private _uplatneniePelmevex As Decimal

    ''' <summary>
    ''' uplatnenie bodov Pelmevex na aktuálny nákup
    ''' </summary>
    <ShowInGrid(InGrid.VsadeNeziadanePOviac)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(UplatnenieBodovNaAktualnyNakupPelmevex), "Počet bodov na zľavu na aktuálny nákup")>
    Public Property UplatnenieBodovNaAktualnyNakupPelmevex() As Decimal
        Get
            Return _uplatneniePelmevex
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(UplatnenieBodovNaAktualnyNakupPelmevex), _uplatneniePelmevex, value)
        End Set
    End Property


    Private _popis As String

    ''' <summary>
    ''' Popis
    ''' </summary>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Popis), "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property


    Private _datumVystavenia As Date

    ''' <summary>
    ''' Dátum vystavenia
    ''' </summary>
    <ShowInGrid(InGrid.Distinct)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(DatumVystavenia), "Dátum vystavenia")>
    Public Property DatumVystavenia() As Date
        Get
            Return _datumVystavenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVystavenia), _datumVystavenia, value)
        End Set
    End Property


    Private _neplatna As Boolean

    ''' <summary>
    ''' Neplatná
    ''' </summary>
    <ShowInGrid(InGrid.Distinct)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Neplatna), "Neplatná")>
    Public Property Neplatna() As Boolean
        Get
            Return _neplatna
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Neplatna), _neplatna, value)
        End Set
    End Property


    Private _typ As tZakaznickaKartaTyp

    ''' <summary>
    ''' Typ
    ''' </summary>
    <ShowInGrid(InGrid.Distinct)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Typ), "Typ")>
    Public Property Typ() As tZakaznickaKartaTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As tZakaznickaKartaTyp)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Pohyby
    ''' </summary>
    <Association("ZakaznickaKarta-Pohyb", GetType(tZakaznickaKartaPohyb)), Aggregated()>
    Public Overridable ReadOnly Property Pohyby() As XPCollectionSun
        Get
            ' Aggregated makes XPO treat the movements as part of the card, so deleting the card
            ' also deletes its movements.
            Return CType(GetCollection(NameOf(Pohyby)), XPCollectionSun)
        End Get
    End Property

    Private _osoba As tOsoba

    ''' <summary>
    ''' Osoba
    ''' </summary>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Osoba), "Osoba")>
    Public Property Osoba() As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Osoba), _osoba, value)
        End Set
    End Property


    Private _organizacia As tOrganizacia

    ''' <summary>
    ''' Organizácia
    ''' </summary>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _PelmevexUvodUzBol As Boolean
    ''' <summary>
    ''' Pelmevex - úvodná motivácia už bola
    ''' </summary>
    <ShowInGrid(InGrid.VsadeNeziadanePOviac)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(PelmevexUvodUzBol), "Pelmevex - úvodná motivácia už bola")>
    Public Property PelmevexUvodUzBol() As Boolean
        Get
            Return _PelmevexUvodUzBol
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PelmevexUvodUzBol), _PelmevexUvodUzBol, value)
        End Set
    End Property

    Private _PelmevexTerazJeUvodnaZlava As Boolean
    ''' <summary>
    ''' Pelmevex - teraz je úvodná zľava
    ''' </summary>
    <ShowInGrid(InGrid.VsadeNeziadanePOviac)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(PelmevexTerazJeUvodnaZlava), "Pelmevex - teraz je úvodná zľava")>
    Public Property PelmevexTerazJeUvodnaZlava() As Boolean
        Get
            Return _PelmevexTerazJeUvodnaZlava
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PelmevexTerazJeUvodnaZlava), _PelmevexTerazJeUvodnaZlava, value)
        End Set
    End Property

    Private _PelmevexNarodeninyVyuzitie As Date
    ''' <summary>
    ''' Pelmevex - posledné využitie narodenín
    ''' </summary>
    <ShowInGrid(InGrid.VsadeNeziadanePOviac)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(PelmevexNarodeninyVyuzitie), "Pelmevex - posledné využitie narodenín")>
    Public Property PelmevexNarodeninyVyuzitie() As Date
        Get
            Return _PelmevexNarodeninyVyuzitie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(PelmevexNarodeninyVyuzitie), _PelmevexNarodeninyVyuzitie, value)
        End Set
    End Property

    <NonPersistent()>
    Public ReadOnly Property OsobaOrganizacia As String
        Get
            ' Yields an empty string when neither a person nor an organization is set.
            Dim xOsobaOrganizacia As String = String.Empty

            If Osoba IsNot Nothing Then
                xOsobaOrganizacia = Osoba.CeleMeno.Trim
            End If

            ' The organization is checked second, so it wins when both are set: person "Novak"
            ' with organization "Firma" gives "Firma".
            If Organizacia IsNot Nothing Then
                xOsobaOrganizacia = Organizacia.Nazov.Trim
            End If

            Return xOsobaOrganizacia
        End Get
    End Property

    <NonPersistent()>
    Public ReadOnly Property CisloOsobaOrganizacia As String
        Get
            ' Example: number " 0042 " with organization "Firma" gives "0042 | Firma".
            Return $"{Cislo.Trim} | {OsobaOrganizacia}"
        End Get
    End Property

    ''' <summary>
    ''' Unlike OsobaOrganizacia, this alias joins both trimmed names instead of choosing one, and an
    ''' empty or missing owner contributes ''. Because it is a criteria expression, XPO can filter
    ''' and sort on it in the database.
    ''' </summary>
    <PersistentAlias("Trim(Iif(Not IsNullOrEmpty(Osoba.CeleMeno), Osoba.CeleMeno, '')) + Trim(Iif(Not IsNullOrEmpty(Organizacia.Nazov), Organizacia.Nazov, ''))")>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(MajitelKarty), "Majiteľ karty")>
    Public ReadOnly Property MajitelKarty() As String
        Get
            Return EvaluateAlias(NameOf(MajitelKarty))
        End Get
    End Property

    ''' <summary>
    ''' The alias sums the whole association, so credit and turnover grow with every movement added
    ''' to Pohyby.
    ''' </summary>
    <PersistentAlias("[Pohyby].Sum(SumaBez)")>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(KreditBezDPH), "Kredit bez DPH")>
    Public ReadOnly Property KreditBezDPH() As Decimal
        Get
            Return EvaluateAlias(NameOf(KreditBezDPH))
        End Get
    End Property

    <PersistentAlias("[Pohyby].Sum(Suma)")>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Kredit), "Kredit")>
    Public ReadOnly Property Kredit() As Decimal
        Get
            Return EvaluateAlias(NameOf(Kredit))
        End Get
    End Property

    ''' <summary>
    ''' IsThisYear limits the sum to movements dated in the current calendar year, so this total
    ''' starts again from zero each January.
    ''' </summary>
    <PersistentAlias("[Pohyby][IsThisYear(Datum)].Sum(Suma)")>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(KreditRocny), "Ročný kredit")>
    Public ReadOnly Property KreditRocny() As Decimal
        Get
            Return EvaluateAlias(NameOf(KreditRocny))
        End Get
    End Property

    <PersistentAlias("[Pohyby].Sum(Obrat)")>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Obrat), "Celkový obrat")>
    Public ReadOnly Property Obrat() As Decimal
        Get
            Return EvaluateAlias(NameOf(Obrat))
        End Get
    End Property

    <PersistentAlias("[Pohyby][IsThisYear(Datum)].Sum(Obrat)")>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(ObratRocny), "Ročný obrat")>
    Public ReadOnly Property ObratRocny() As Decimal
        Get
            Return EvaluateAlias(NameOf(ObratRocny))
        End Get
    End Property

    <DXDisplayName(GetType(tZakaznickaKarta), NameOf(EcoSunDataRes), NameOf(Zariadenia), "Zariadenia")>
    Public ReadOnly Property Zariadenia() As XPCollectionSun(Of tZariadenie)
        Get
            ' A new collection is built on every read, and the second argument is False. It holds
            ' only the organization's devices, and it is empty when there is no organization or
            ' the organization's device collection is Nothing.
            Dim xCollection As New XPCollectionSun(Of tZariadenie)(Uow, False)

            If Organizacia?.Zariadenia IsNot Nothing Then
                xCollection.AddRange(Organizacia.Zariadenia.Cast(Of tZariadenie))
            End If

            Return xCollection
        End Get
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logging identifies the card only by its number.
            Return Cislo
        End Get
    End Property

    Public ReadOnly Property ObratovaZlavaPocetDni As Integer
        Get
            Dim xPocetDni As Integer

            ' Stays 0 when the card has no type or the type has no turnover discount.
            If Typ?.ObratovaZlava IsNot Nothing Then
                ' Converts months to days at 365/12 per month, using the absolute value so a
                ' negative count works too: -3 gives 91.25, and Convert.ToInt32 rounds that to 91.
                ' A count of 12 gives exactly 365.
                xPocetDni = Convert.ToInt32((365 / 12) * Convert.ToDouble(Math.Abs(Typ.ObratovaZlava.PocetMesiacovSpet)))
            End If

            If xPocetDni >= constPocetDniObratovaZlavaMax Then
                xPocetDni = 0
            End If

            Return xPocetDni
        End Get
    End Property

    Public Function VratZakaznickaKartaObrat(ByVal pPocetDniPreVypocet As Integer) As Decimal
        Dim xPohyby As List(Of tZakaznickaKartaPohyb)

        ' A zero, negative or sentinel-sized window means no date limit, so the full movement
        ' history is summed.
        If pPocetDniPreVypocet <= 0 Or pPocetDniPreVypocet >= constPocetDniObratovaZlavaMax Then
            xPohyby = ((From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Uow) Where poh.ZakaznickaKarta.Oid = Oid Select poh).ToList())
        Else
            ' Date drops the time of day, so the whole first day counts: with 91 days, movements
            ' from midnight 91 days ago onward are included.
            xPohyby = ((From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Uow) Where poh.ZakaznickaKarta.Oid = Oid And poh.Datum >= Now.AddDays(-1 * pPocetDniPreVypocet).Date Select poh).ToList())
        End If


        ' The movements are loaded into memory first, and Obrat is then summed on the client.
        Return xPohyby.Sum(Function(x) x.Obrat)
    End Function

    Public Function VratZakaznickaKartaNarok(ByVal pAktualnyDokladOid As Guid) As Decimal
        ' Sums Suma over all of this card's movements except those whose ParagonOid equals the
        ' passed receipt Oid, so that receipt's own movements do not change the result.
        Dim xPohyby = ((From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Uow) Where poh.ZakaznickaKarta.Oid = Oid And poh.ParagonOid <> pAktualnyDokladOid Select poh).ToList())

        Return xPohyby.Sum(Function(x) x.Suma)
    End Function

    Public Function VratZakaznickaKartaNarokLimit(ByVal pAktualnyDokladOid As Guid) As Decimal
        Dim xSuma As Decimal

        ' Without a card type there is no limit to draw on, so the remainder is 0.
        If Typ Is Nothing Then
            xSuma = 0
        Else
            ' Counts only movements dated from the first day of the current month, and again skips
            ' the passed receipt.
            Dim xPohyby = ((From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Uow)
                            Where poh.ZakaznickaKarta.Oid = Oid And poh.ParagonOid <> pAktualnyDokladOid And poh.Datum >= New Date(Now.Year, Now.Month, 1)
                            Select poh).Sum(Function(x) x.Suma))

            ' The remainder is the type's monthly limit minus what was already drawn this month:
            ' limit 100 with 30 drawn gives 70, and with 120 drawn it gives -20, which is clamped
            ' to 0 below.
            xSuma = Typ.Limit - xPohyby

            If xSuma < 0 Then
                xSuma = 0
            End If
        End If

        Return xSuma
    End Function

    Public Function VratZakaznickaKartaNarokKvantum(ByVal pAktualnyDokladOid As Guid) As Decimal
        If Typ Is Nothing Then
            Return 0
        End If

        ' A zero or negative quantum returns 0 before FloorX runs, so FloorX never receives such a
        ' value.
        If Typ.Kvantum <= 0 Then
            Return 0
        End If

        Dim xNarok As Decimal
        xNarok = VratZakaznickaKartaNarok(pAktualnyDokladOid)
        ' The unrounded entitlement comes from VratZakaznickaKartaNarok, excluding the same
        ' receipt.
        Return FloorX(xNarok, Typ.Kvantum)
    End Function

    Public Function VratZakaznickaKartaObratovaZlavaPercento(ByVal pZlavaObratova As tZlavaObratova, ByVal pObrat As Decimal) As Decimal
        Dim xPercento As Decimal

        ' Tiers are taken in ascending order of upper bound, and the first tier whose bound is at
        ' or above the turnover sets the percentage. With tiers 1000→2 and 5000→5, a turnover of
        ' 1000 gives 2 (the bound is inclusive) and 3000 gives 5. A turnover of 6000 is above
        ' every bound and gives 0.
        For Each xPol As tZlavaObratovaPol In pZlavaObratova.Polozky.OfType(Of tZlavaObratovaPol).OrderBy(Function(x) x.HornaHranica)
            If xPol.HornaHranica >= pObrat Then
                xPercento = xPol.Percento
                Exit For
            End If

        Next

        Return xPercento
    End Function

    ''' <summary>
    ''' Scales the turnover by the share of the entitlement actually used: turnover 200, entitlement
    ''' 50 and 10 used give 200 × 0.2 = 40.
    ''' </summary>
    Public Shared Function VratZakaznickaKartaKoeficient(ByVal pObrat As Decimal, ByVal pNarok As Decimal, ByVal pUplatnene As Decimal) As Decimal
        Dim xKoeficient As Decimal

        ' A zero entitlement returns 0 instead of dividing by zero.
        If pNarok <> 0 Then
            xKoeficient = pObrat * (pUplatnene / pNarok)
        End If

        Return xKoeficient
    End Function
End Class

' Carries one row of a production-plan breakdown, holding a card with its stock and need figures,
' for display only; NonPersistent means nothing is saved. The quantity fields are plain values
' that the building code fills, and nothing here derives them. The order properties each query, on
' every read, order lines for this card on documents with Tpoh 450 and OBJ true; the unsettled
' variant keeps only lines with remaining quantity. DatumExp reads the unsettled lines and returns
' their earliest expedition date. Karta must be set before any order property is read.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulkyAttribute("tRallevikPlanVyrobyRozpad", "tRallevikPlanVyrobyRozpad")>
<AplikaciaAttribute(eAplikaciaTyp.BG)>
<NonPersistent>
Public Class tRallevikPlanVyrobyRozpad
    Inherits XPObjectObneDor

    Public Sub New(ByVal Uow As UnitOfWorkEcoSun)
        MyBase.New(Uow)
    End Sub

    ''' <summary>
    ''' HlavnyVyrobok and KohoKomponent both point to plan records; this class sets neither and
    ''' keeps no link between them.
    ''' </summary>
    Private _hlavnyVyrobok As tRallevikPlanVyroby
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "HlavnyVyrobok", "Hlavný vyrobok")>
    Public Property HlavnyVyrobok() As tRallevikPlanVyroby
        Get
            Return _hlavnyVyrobok
        End Get
        Set(ByVal value As tRallevikPlanVyroby)
            SetPropertyValue(Of tRallevikPlanVyroby)(NameOf(HlavnyVyrobok), _hlavnyVyrobok, value)
        End Set
    End Property

    Private _kohoKomponent As tRallevikPlanVyroby
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KohoKomponent", "Koho komponent")>
    Public Property KohoKomponent() As tRallevikPlanVyroby
        Get
            Return _kohoKomponent
        End Get
        Set(ByVal value As tRallevikPlanVyroby)
            SetPropertyValue(Of tRallevikPlanVyroby)(NameOf(KohoKomponent), _kohoKomponent, value)
        End Set
    End Property

    Private _priorita As Integer
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "Priorita", "Pri.")>
    Public Property Priorita() As Integer
        Get
            Return _priorita
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Priorita), _priorita, value)
        End Set
    End Property

    Private _poradoveCislo As Integer
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "PoradoveCislo", "P.č.")>
    Public Property PoradoveCislo() As Integer
        Get
            Return _poradoveCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PoradoveCislo), _poradoveCislo, value)
        End Set
    End Property

    Private _charakter As tRallevikPlanVyroby.eCharakter
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "Charakter", "Charakter")>
    Public Property Charakter() As tRallevikPlanVyroby.eCharakter
        Get
            Return _charakter
        End Get
        Set(ByVal value As tRallevikPlanVyroby.eCharakter)
            SetPropertyValue(Of tRallevikPlanVyroby.eCharakter)(NameOf(Charakter), _charakter, value)
        End Set
    End Property

    Private _karta As tKarta
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "Karta", "Karta")>
    Public Property Karta() As tKarta
        Get
            Return _karta
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)(NameOf(Karta), _karta, value)
        End Set
    End Property

    ''' <summary>
    ''' KartaCislo, KartaNazov and SkladCislo are separate text copies and are not read back from
    ''' Karta here.
    ''' </summary>
    Private _kartaCislo As String
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KartaCislo", "Číslo karty")>
    Public Property KartaCislo() As String
        Get
            Return _kartaCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(KartaCislo), _kartaCislo, value)
        End Set
    End Property

    Private _kartaNazov As String
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KartaNazov", "Názov karty")>
    Public Property KartaNazov() As String
        Get
            Return _kartaNazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(KartaNazov), _kartaNazov, value)
        End Set
    End Property

    Private _skladCislo As String
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "SkladCislo", "Sklad")>
    Public Property SkladCislo() As String
        Get
            Return _skladCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SkladCislo), _skladCislo, value)
        End Set
    End Property

    Private _aktualnyStav As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "AktualnyStav", "Akt.stav")>
    Public Property AktualnyStav() As Decimal
        Get
            Return _aktualnyStav
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktualnyStav), _aktualnyStav, value)
        End Set
    End Property

    Private _aktualneKontrahovane As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "AktualneKontrahovane", "Kontrah")>
    Public Property AktualneKontrahovane() As Decimal
        Get
            Return _aktualneKontrahovane
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktualneKontrahovane), _aktualneKontrahovane, value)
        End Set
    End Property

    Private _kusKomponentar As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KusKomponentar", "Ks komp.")>
    Public Property KusKomponentar() As Decimal
        Get
            Return _kusKomponentar
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KusKomponentar), _kusKomponentar, value)
        End Set
    End Property

    Private _okamzityStavPriorita As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "OkamzityStavPriorita", "Ok.st.pr.")>
    Public Property OkamzityStavPriorita() As Decimal
        Get
            Return _okamzityStavPriorita
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OkamzityStavPriorita), _okamzityStavPriorita, value)
        End Set
    End Property

    Private _kusPotreba As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KusPotreba", "Pot.vyp")>
    Public Property KusPotreba() As Decimal
        Get
            Return _kusPotreba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KusPotreba), _kusPotreba, value)
        End Set
    End Property

    Private _aktualnyZobral As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "AktualnyZobral", "Zobral")>
    Public Property AktualnyZobral() As Decimal
        Get
            Return _aktualnyZobral
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktualnyZobral), _aktualnyZobral, value)
        End Set
    End Property

    Private _kusChyba As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "KusChyba", "Pot.dod")>
    Public Property KusChyba() As Decimal
        Get
            Return _kusChyba
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(KusChyba), _kusChyba, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed on every read by a fresh query; nothing is cached.
    ''' </summary>
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "DatumExp", "Dátum expedície")>
    Public ReadOnly Property DatumExp() As DateTime
        Get
            Dim polozky = ObjednavkyVystaveneNevybavene()

            ' Nothing, while loading, and an empty collection both fall through to Date.MinValue.
            If polozky IsNot Nothing AndAlso polozky.Count > 0 Then
                ' Lines with no expedition date, stored as Date.MinValue, are left out, so they
                ' cannot win the minimum.
                Dim termin = From objV In polozky
                             Where objV.DatumExpedicie <> DateTime.MinValue
                             Select objV.DatumExpedicie

                ' Min throws on an empty sequence, hence the count check: lines dated MinValue, D1
                ' and D2 with D1 before D2 give D1; only MinValue lines give MinValue.
                If termin.Count() > 0 Then
                    Return termin.Min
                End If

            End If
            Return DateTime.MinValue
        End Get
    End Property

    Private _aktObdobie As Decimal
    <DXDisplayName(GetType(tRallevikPlanVyrobyRozpad), "EcoSunDataRes", "AktObdobie", "Aktuálne obdobie")>
    Public Property AktObdobie() As Decimal
        Get
            Return _aktObdobie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktObdobie), _aktObdobie, value)
        End Set
    End Property

    ''' <summary>
    ''' The breakdown's sequence number identifies the row in logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return PoradoveCislo.ToString
        End Get
    End Property


    ''' <summary>
    ''' Each read returns a new collection over Uow; Nothing while loading, and reading Karta.Oid
    ''' needs Karta to be set.
    ''' </summary>
    Private ReadOnly Property ObjednavkyVystaveneCore(Optional ibaNevybavene As Boolean = False) As XPCollectionSun(Of tPolOPF)
        Get
            If IsLoading Then Return Nothing

            ' Paths are built with NameOf so a renamed property breaks the build instead of the
            ' query; NameOf(Karta.Oid) yields just "Oid".
            Dim filterPath = $"{NameOf(tPolOPF.SkladKarta)}.{NameOf(Karta.Oid)}"
            Dim filterPathTyp = $"{NameOf(tPolOPF.DokladOVPFD)}.{NameOf(tDokladOVPFD.Tpoh)}"
            Dim filterPathOBJ = $"{NameOf(tPolOPF.DokladOVPFD)}.{NameOf(tDokladOVPFD.OBJ)}"
            Dim filterPathVybavena = $"{NameOf(tPolOPF.DokladOVPFD)}.{NameOf(tDokladOVPFD.Vybavena)}"
            ' Remaining quantity: Prijem + Vydaj − Dodane − DodaneKorekcia − DodanePocStav; Vydaj
            ' 10 with Dodane 6 leaves 4 and the line stays, and Dodane 10 leaves 0 and drops it.
            Dim filterPathPolozka = $"{NameOf(tPolOPF.Prijem)} + {NameOf(tPolOPF.Vydaj)} - {NameOf(tPolOPF.Dodane)} - {NameOf(tPolOPF.DodaneKorekcia)} - {NameOf(tPolOPF.DodanePocStav)}"
            Dim criteria As CriteriaOperator
            If ibaNevybavene = True Then
                ' Placeholders bind by position: card Oid, Tpoh 450, OBJ True, then 0 for the
                ' remaining-quantity comparison.
                criteria = CriteriaOperator.Parse($"{filterPath} = ? and {filterPathTyp} = ? and {filterPathOBJ} = ? and {filterPathPolozka} <> ?", Karta.Oid, 450, True, 0)
            Else
                ' Without the remainder filter, fully delivered lines are included too.
                criteria = CriteriaOperator.Parse($"{filterPath} = ? and {filterPathTyp} = ? and {filterPathOBJ} = ?", Karta.Oid, 450, True)
            End If
            Return New XPCollectionSun(Of tPolOPF)(Uow, criteria)
        End Get
    End Property

    Public ReadOnly Property ObjednavkyVystavene() As XPCollectionSun(Of tPolOPF)
        Get
            Return ObjednavkyVystaveneCore()
        End Get
    End Property

    Public ReadOnly Property ObjednavkyVystaveneNevybavene() As XPCollectionSun(Of tPolOPF)
        Get
            Return ObjednavkyVystaveneCore(True)
        End Get
    End Property

    ''' <summary>
    ''' Copies the unsettled lines into a List; still Nothing while loading, as the collection
    ''' itself is.
    ''' </summary>
    Public ReadOnly Property ObjednavkyVystaveneNevybaveneWrapper() As List(Of tPolOPF)
        Get
            Dim Result = ObjednavkyVystaveneNevybavene()
            If Result Is Nothing Then Return Nothing
            Return Result.ToList
        End Get
    End Property


    ''' <summary>
    ''' A plain auto-property that the caller fills; this class never populates or reads it.
    ''' </summary>
    Public Property VsetkyZaznamySRovnakouKartou As List(Of tRallevikPlanVyrobyRozpad)

End Class

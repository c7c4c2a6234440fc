' Non-persistent XPO objects that carry data into printed reports and grids rather than into
' database tables. The planned-capacity printout holds three period names and a list of rows with
' normo-minute figures for those periods. A helper subclass of the row adds card stock amounts and
' computes how much is still usable. The chimney order holds header, price and print lists, and on
' first read builds two filtered payment collections from its Doklad. The card-difference class
' derives its difference and value products from persistent-alias expressions evaluated on the
' object itself.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NonPersistent>
<VisibleForReport>
Public Class tTlacakPlanovaneKapacityVyrobnychOperacii
    Inherits XPObjectObneDor
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    Public Property ZobrazitPoPolozkach As Boolean
    Public Property AktualneObdobie As String
    Public Property Obdobie0Nazov As String
    Public Property Obdobie1Nazov As String
    Public Property Obdobie2Nazov As String
    ''' <summary>
    ''' The constructor does not create this list, so it stays Nothing until a caller assigns one.
    ''' </summary>
    Public Property Polozky As List(Of tTlacakPKVOPolozky)


    <VisibleForReport>
    <NonPersistent>
    Public Class tTlacakPKVOPolozky
        Inherits XPObjectObneDor
        Public Sub New(ByVal session As UnitOfWorkEcoSun)
            MyBase.New(session)
        End Sub

        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property
        Public Property Priorita As Decimal

        Public Property VnOid As Guid
        Public Property VnNazov As String

        Public Property OperaciaKod As String
        Public Property OperaciaNazov As String

        Public Property KartaCislo As String
        ''' <summary>
        ''' The three values line up by index with Obdobie0Nazov to Obdobie2Nazov of the enclosing
        ''' header.
        ''' </summary>
        Public Property NormoMinutyPlanObdobie0 As Decimal
        Public Property NormoMinutyPlanObdobie1 As Decimal
        Public Property NormoMinutyPlanObdobie2 As Decimal


    End Class

    <NonPersistent>
    Public Class tTlacakPKVOHelper
        Inherits tTlacakPKVOPolozky

        Public Sub New(ByVal session As UnitOfWorkEcoSun)
            MyBase.New(session)
        End Sub
        Public Property KartaOid As Guid
        Public Property Charakter As tRallevikPlanVyroby.eCharakter
        Public Property KartaAktualnyStav As Decimal
        Public Property KartaAktualnyStavVyrobok As Decimal
        ''' <summary>
        ''' Backed by an explicit field. The setter stores the given value unchanged for every
        ''' Charakter.
        ''' </summary>
        Public Property KartaAktualnyStavPouzite As Decimal
            Get
                Return _kartaAktualnyStavPouzite
            End Get
            Set(value As Decimal)
                If Charakter = tRallevikPlanVyroby.eCharakter.Polotovar Then
                    Dim stare = _kartaAktualnyStavPouzite
                    Dim nove = value
                    Dim rozdiel = nove - stare
                End If
                _kartaAktualnyStavPouzite = value
            End Set
        End Property


        ''' <summary>
        ''' Semi-finished cards (Polotovar) also count the product stock. For example, with product
        ''' stock 5, stock 3 and used 2, a Polotovar gives 5 + 3 - 2 = 6, while any other Charakter
        ''' gives 3 - 2 = 1. The result can be negative when more is used than is in stock.
        ''' </summary>
        Public ReadOnly Property KartaDostupneNaPouzitie As Decimal
            Get
                If Charakter = tRallevikPlanVyroby.eCharakter.Polotovar Then
                    Return KartaAktualnyStavVyrobok + KartaAktualnyStav - KartaAktualnyStavPouzite
                Else
                    Return KartaAktualnyStav - KartaAktualnyStavPouzite
                End If
            End Get
        End Property
        ''' <summary>
        ''' Starts at zero, so until something is assigned the available amount equals the full
        ''' stock, plus product stock for Polotovar.
        ''' </summary>
        Private _kartaAktualnyStavPouzite As Decimal
        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property
    End Class
End Class


<NonPersistent>
<VisibleForReport>
<NazovTabulkyAttribute("Objednávka komínov", "Objednávky komínov")>
Public Class tObjednavkaKominov
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Property HodnotaZlavy As Decimal
    Public Property Datum As Date
    Public Property Cislo As String
    Public Property Doklad As tDoklad
    Public Property Organizacia As String

    Public Property Mena As String
    Public Property Adresa As String
    Public Property Telefon As String
    Public Property CenaPredZlavou As Decimal
    Public Property CenaPoZlave As Decimal

    <VisibleForReport>
    Public Property Zoznam As List(Of tPolozkaKominov)
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Public Property DatumDodanie As Date
    Public Property DatumVyhotovenie As Date
    Public Property DphPolozkyPreTlac As List(Of tDphPreTlac)
    Public Property SumarPreTlac As List(Of tSumarPreTlac)


    Public Property DatumSplatnosti As Date
    Public Property CislaObjednavokPreTlac As String
    Public Property CisloDL As Long


    Public Property ZlavyPreTlac As List(Of tZlavyPreTlac)

    ReadOnly Property UhradyPDFaPreTlac As XPCollectionSun(Of tSaldoPol)
        Get
            ' While the object is loading, the getter returns Nothing without building or caching
            ' anything, so a read after loading still builds the list.
            If IsLoading Then
                Return Nothing
            End If

            ' The first read after loading creates and fills the collection. Every later read
            ' returns that same instance, so payments added to Doklad afterwards do not appear.
            If _UhradyPDFaPreTlac Is Nothing Then
                _UhradyPDFaPreTlac = New XPCollectionSun(Of tSaldoPol)(Me.Uow, False)
            Else
                Return _UhradyPDFaPreTlac
            End If

            For Each uhr In Doklad.Uhrady
                ' Keeps only payments flagged zPreddavku. For example, of three payments with one
                ' flagged, the collection holds one.
                If uhr.zPreddavku = False Then
                    Continue For
                End If

                _UhradyPDFaPreTlac.Add(uhr)
            Next

            Return _UhradyPDFaPreTlac
        End Get
    End Property


    ''' <summary>
    ''' Follows the same lazy, cached pattern as UhradyPDFaPreTlac with its own cache field, but
    ''' filters on zPredfaktury. A payment flagged both ways therefore appears in both lists.
    ''' </summary>
    ReadOnly Property UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
        Get
            If IsLoading Then
                Return Nothing
            End If

            If _UhradyPFaPreTlac Is Nothing Then
                _UhradyPFaPreTlac = New XPCollectionSun(Of tSaldoPol)(Me.Uow, False)
            Else
                Return _UhradyPFaPreTlac
            End If

            For Each uhr In Doklad.Uhrady
                If uhr.zPredfaktury = False Then
                    Continue For
                End If

                _UhradyPFaPreTlac.Add(uhr)
            Next

            Return _UhradyPFaPreTlac
        End Get
    End Property
    <VisibleForReport>
    <MemberDesignTimeVisibility(True)>
    Public ReadOnly Property PeciatkaAPodpis As Byte()
        Get
            ' The current user's signature image takes precedence. Both the user and the image
            ' must be set; otherwise the global company stamp from settings is returned.
            If Me.oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If Me.oAplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing Then
                    Return Me.oAplikaciaData.AktualnyUzivatel.PodpisObrazok
                End If
            End If

            ' The CType cast requires oAplikaciaData to be an AplikaciaDataEcosun at run time; any
            ' other type raises InvalidCastException.
            Return CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PeciatkaFirmy 'nevyplnene, napr. v zahranici
        End Get
    End Property
    ''' <summary>
    ''' Caches for the two payment getters. They stay Nothing until the first read made outside
    ''' loading.
    ''' </summary>
    Dim _UhradyPDFaPreTlac As XPCollectionSun(Of tSaldoPol)
    Dim _UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
End Class


''' <summary>
''' One line of a chimney order as listed in Zoznam. All values are set by the caller, and nothing
''' here computes one field from another.
''' </summary>
Public Class tPolozkaKominov
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    Public Property Cislo As String
    Public Property Nazov As String
    Public Property Mnozstvo As Decimal
    Public Property MnozstvoZoZostavy As Decimal
    Public Property Cena As Decimal
    ''' <summary>
    ''' prepocitana z ceny s DPH na bez DPH
    ''' </summary>
    Public Property CenaBezDph As Decimal
    ''' <summary>
    ''' povodna cena s DPH
    ''' </summary>
    Public Property CenaSDph As Decimal
    Public Property Celkom As Decimal
    Public Property DphSadzba As Decimal
    Public Property Spolu As Decimal

    Public Property Vyska As Integer
    Public Property Vaha As Decimal
    Public Property PlusMinus As Decimal
    Public Property Typ As String
    Public Property Uhol As String
    Public Property CharakterPolozky As eCharakterPolozky
    ''' <summary>
    ''' Holds a reference to another tPolozkaKominov, so one order line can point to a second line
    ''' of the same type.
    ''' </summary>
    Public Property Neskladova As tPolozkaKominov

End Class

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nie)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Tabuľka pre karty s rozdielnym počiatočným stavom voči koncoročnému", "Tabuľka pre karty s rozdielnym počiatočným stavom voči koncoročnému")>
<NonPersistent>
Public Class tKartyRozdielneStavy
    Inherits XPObjectObneDor
    Private _pociatocnySucin As Decimal
    Private _koncorocnySucin As Decimal

    Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Public Property OidKarty As Guid
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "Cislo", "Číslo karty")>
    Public Property Cislo As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "PociatocnyStav", "Počiatočný stav")>
    Public Property PociatocnyStav As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "KoncorocnyStav", "Koncoročný stav")>
    Public Property KoncorocnyStav As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
    <PersistentAlias("PociatocnyStav - KoncorocnyStav")>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            ' EvaluateAlias computes the PersistentAlias expression on this object. For example,
            ' PociatocnyStav 10 and KoncorocnyStav 7 give Rozdiel 3, and a negative result means
            ' the year-end stock is higher.
            Return CType(EvaluateAlias("Rozdiel"), Decimal)
        End Get
    End Property
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "KoncorocnaPriemCena", "Koncoročná priemerná cena")>
    Public Property KoncorocnaPriemCena As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "PociatocnaPriemCena", "Počiatočná priemerná cena")>
    Public Property PociatocnaPriemCena As Decimal
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "PociatocnySucin", "Počiatočný súčin")>
    <PersistentAlias("PociatocnyStav * PociatocnaPriemCena")>
    Public ReadOnly Property PociatocnySucin As Decimal
        Get
            ' For example, PociatocnyStav 10 at PociatocnaPriemCena 2.5 gives 25.
            Return CType(EvaluateAlias("PociatocnySucin"), Decimal)
        End Get
    End Property
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tKartyRozdielneStavy), "EcoSunDataRes", "KoncorocnySucin", "Koncoročný súčin")>
    <PersistentAlias("KoncorocnyStav * KoncorocnaPriemCena")>
    Public ReadOnly Property KoncorocnySucin As Decimal
        Get
            ' For example, KoncorocnyStav 7 at KoncorocnaPriemCena 3 gives 21. Comparing this
            ' value with PociatocnySucin shows the value difference, not only the quantity
            ' difference.
            Return CType(EvaluateAlias("KoncorocnySucin"), Decimal)
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' s17g002cl: written from its callers (002's uPanelGridKomisPredaj, the consignment overview, and TlacakKomisPredaj, its
''' print, which hands the header to the report with its lines): the overview of the consignment cards (eTypKarty.Komis)
''' of the chosen main suppliers in the chosen warehouses. NastavRiadkyPrehladu makes one line a catalogue item (the
''' catalogue variant of tKartaKomisPrehladPolozka: the item's stock over all warehouses), NastavRiadkyPrehladuPoSkladoch
''' one line a card (the card variant: start and end stock of the card). Units issued to customers are VE, with internal
''' issues VI when asked. A month reads the monthly columns (Stav/VE/VI + month; the start is the previous month's stock);
''' the whole year Stav00..Stav12 and all twelve months; a date range the document lines of the range.
''' </summary>
<NonPersistent(), VisibleForReport>
Public Class tKartaKomisPrehladHeader
    Inherits EcoSunPersistentBase

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>The lines of the overview.</summary>
    Public ReadOnly Property Polozky As New List(Of tKartaKomisPrehladPolozka)

    ''' <summary>The month shown in the print ("03").</summary>
    Public Property VybranyMesiac As String

    ''' <summary>The period text shown in the print.</summary>
    Public Property VybraneObdobie As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "single warehouse (Guid.Empty = all warehouses)"
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklad As Guid, lObdobie As Integer)
        NastavRiadkyPrehladu(lDodavatelia, lZahrnutInterne, Sklady(lSklad), lObdobie)
    End Sub
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklad As Guid, lDatumOd As Date, lDatumDo As Date)
        NastavRiadkyPrehladu(lDodavatelia, lZahrnutInterne, Sklady(lSklad), lDatumOd, lDatumDo)
    End Sub
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklad As Guid)
        NastavRiadkyPrehladu(lDodavatelia, lZahrnutInterne, Sklady(lSklad))
    End Sub
    Private Shared Function Sklady(lSklad As Guid) As List(Of Guid)
        Return If(lSklad = Guid.Empty, Nothing, New List(Of Guid) From {lSklad})
    End Function
#End Region

#Region "per catalogue item"
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid), lObdobie As Integer)
        PridajPoKatalogoch(lDodavatelia, lSklady, $"Stav{lObdobie:00}", Function(k) PredajMesiac(k, lObdobie, lZahrnutInterne))
    End Sub
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid), lDatumOd As Date, lDatumDo As Date)
        PridajPoKatalogoch(lDodavatelia, lSklady, $"Stav{lDatumDo.Month:00}", Function(k) PredajOdDo(k, lDatumOd, lDatumDo, lZahrnutInterne))
    End Sub
    Public Sub NastavRiadkyPrehladu(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid))
        PridajPoKatalogoch(lDodavatelia, lSklady, "Stav12", Function(k) PredajRok(k, lZahrnutInterne))
    End Sub
#End Region

#Region "per card (warehouse)"
    Public Sub NastavRiadkyPrehladuPoSkladoch(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid), lObdobie As Integer)
        For Each k In DajKarty(lDodavatelia, lSklady)
            PridajKartu(k, $"Stav{lObdobie - 1:00}", $"Stav{lObdobie:00}", PredajMesiac(k, lObdobie, lZahrnutInterne))
        Next
    End Sub
    Public Sub NastavRiadkyPrehladuPoSkladoch(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid), lDatumOd As Date, lDatumDo As Date)
        For Each k In DajKarty(lDodavatelia, lSklady)
            PridajKartu(k, $"Stav{lDatumOd.Month - 1:00}", $"Stav{lDatumDo.Month:00}", PredajOdDo(k, lDatumOd, lDatumDo, lZahrnutInterne))
        Next
    End Sub
    Public Sub NastavRiadkyPrehladuPoSkladoch(lDodavatelia As List(Of tOrganizacia), lZahrnutInterne As Boolean, lSklady As List(Of Guid))
        For Each k In DajKarty(lDodavatelia, lSklady)
            PridajKartu(k, "Stav00", "Stav12", PredajRok(k, lZahrnutInterne))
        Next
    End Sub
#End Region

    ' The consignment cards whose catalogue item's main supplier is one of the chosen ones, in the chosen warehouses (all for
    ' Nothing), by catalogue number.
    Private Function DajKarty(lDodavatelia As List(Of tOrganizacia), lSklady As List(Of Guid)) As List(Of tKarta)
        Dim lOidy = If(lDodavatelia, New List(Of tOrganizacia)).Where(Function(d) d IsNot Nothing).Select(Function(d) d.Oid).ToList()
        Return (From k In Uow.Query(Of tKarta)()
                Where k.Typ = eTypKarty.Komis AndAlso k.Katalog.HlavnyDodavatel IsNot Nothing
                Select k).ToList().
               Where(Function(k) k.Katalog.HlavnyDodavatel.Organizacia IsNot Nothing AndAlso lOidy.Contains(k.Katalog.HlavnyDodavatel.Organizacia.Oid) AndAlso
                                 (lSklady Is Nothing OrElse (k.Sklad IsNot Nothing AndAlso lSklady.Contains(k.Sklad.Oid)))).
               OrderBy(Function(k) k.Katalog.Cislo).ToList()
    End Function

    Private Shared Function PredajMesiac(k As tKarta, lMesiac As Integer, lZahrnutInterne As Boolean) As Decimal
        Return CDec(k.GetMemberValue($"VE{lMesiac:00}")) + If(lZahrnutInterne, CDec(k.GetMemberValue($"VI{lMesiac:00}")), 0D)
    End Function

    Private Shared Function PredajRok(k As tKarta, lZahrnutInterne As Boolean) As Decimal
        Dim lPredaj As Decimal = 0
        For m As Integer = 1 To 12
            lPredaj += PredajMesiac(k, m, lZahrnutInterne)
        Next
        Return lPredaj
    End Function

    Private Function PredajOdDo(k As tKarta, lDatumOd As Date, lDatumDo As Date, lZahrnutInterne As Boolean) As Decimal
        Dim lOid As Guid = k.Oid
        Return (From p In Uow.Query(Of tPolFS)().ToList()
                Where p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Oid = lOid AndAlso p.DokladFS IsNot Nothing AndAlso
                      (p.DokladFS.Tpoh = eTpoh.VE OrElse (lZahrnutInterne AndAlso p.DokladFS.Tpoh = eTpoh.VI)) AndAlso
                      p.DokladFS.Datum.Date >= lDatumOd.Date AndAlso p.DokladFS.Datum.Date <= lDatumDo.Date
                Select p.Vydaj).Sum()
    End Function

    Private Sub PridajKartu(k As tKarta, lStlpecPociatocny As String, lStlpecStav As String, lPredaj As Decimal)
        Polozky.Add(New tKartaKomisPrehladPolozka(Uow, k.Katalog.HlavnyDodavatel.Organizacia.Oid, k.Katalog.Cislo, k.Katalog.EAN, k.Katalog.Cislo,
                                                  k.Katalog.Nazov, k.Katalog.MJ?.Kod, k.Sklad?.Cislo, k, lStlpecPociatocny, lStlpecStav, lPredaj,
                                                  k.CenaNakupBezDph, 0D))
    End Sub

    ' One line a catalogue item: its stock column over all warehouses, the issues and purchase price of its cards summed/first.
    Private Sub PridajPoKatalogoch(lDodavatelia As List(Of tOrganizacia), lSklady As List(Of Guid), lStlpec As String, lPredaj As Func(Of tKarta, Decimal))
        For Each g In DajKarty(lDodavatelia, lSklady).GroupBy(Function(k) k.Katalog)
            Dim kat As tKatalog = g.Key
            Polozky.Add(New tKartaKomisPrehladPolozka(Uow, kat.HlavnyDodavatel.Organizacia.Oid, kat.Cislo, kat.EAN, kat.Cislo, kat.Nazov, kat.MJ?.Kod,
                                                      kat, lStlpec, g.Sum(lPredaj), g.First().CenaNakupBezDph, 0D))
        Next
    End Sub

End Class

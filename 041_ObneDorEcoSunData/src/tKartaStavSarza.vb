' Keeps the stock state of one warehouse card for one batch. It holds the batch text, expiry,
' production date, UDI, free texts, storage position and a blocking flag in its own table. It
' inherits the card link and the recalculation machinery from tKartaStavBase. New states come from
' DajKartaStavSarza, which returns Nothing for catalogs without batches. It also reuses an Oid
' stored in tOidKatalog under the card Oid joined with the batch text, so the same card and batch
' pair gets the same key again. PridajKartaStavSarza serves callers holding only a card Oid, and
' the movements behind a state are tPolFsSarza rows matched on card Oid and batch, exposed lazily
' through Polozky and summed by GetPolSum.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Stav na karte pre šaržu/exspiráciu", "Stavy na kartách pre šarže/exspirácie")>
<MapInheritance(MapInheritanceType.OwnTable)>
Partial Public Class tKartaStavSarza
    Inherits tKartaStavBase

    ''' <summary>
    ''' Expiry of the batch; LogString prints only its date part, via ToShortDateString in the
    ''' current culture.
    ''' </summary>
    Private _Exspiracia As DateTime
    Private _Sarza As String
    Private _UDI As String
    Private _DatumVyroby As DateTime
    Private _Text1 As String
    Private _Text2 As String
    Private _Text3 As String
    Private _Text4 As String
    Private _SkladovaPozicia As tSkladovaPozicia
    Private _deleniePol As tDeleniePol
    Private _blokovana As Boolean
    ''' <summary>
    ''' Cache for Polozky; built on first access and never rebuilt, so it keeps the card Oid and
    ''' batch that were in force at that moment.
    ''' </summary>
    Private _Polozky As XPCollectionSun(Of tPolFsSarza)

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' The object returned by ValidatorGlobal.PridajValidator for a new
        ' tKartaSarzaStavValidator is passed to InitValidator, so each constructed state,
        ' including those made by DajKartaStavSarza, is wired to validation before any property is
        ' assigned.
        Dim lValidator = ValidatorGlobal.PridajValidator(New tKartaSarzaStavValidator())
        InitValidator(lValidator)
    End Sub

    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Exspiracia", "Exspirácia")>
    Public Property Exspiracia As DateTime
        Get
            Return _Exspiracia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Exspiracia), _Exspiracia, value)
        End Set
    End Property
    ''' <summary>
    ''' Batch text, held in a 100-character column by Size and indexed, since Polozky, GetPolSum and
    ''' the lookups in tPolFsSarza all filter on it.
    ''' </summary>
    <ShowInGrid>
    <IndexedAttribute>
    <Size(100)>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Sarza", "Šarža")>
    Public Property Sarza As String
        Get
            Return _Sarza
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Sarza), _Sarza, value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "UDI", "UDI")>
    Public Property UDI As String
        Get
            Return _UDI
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UDI), _UDI, value)
        End Set
    End Property
    <ShowInGrid(InGrid.VeDbNaTlac)>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "DatumVyroby", "Dátum výroby")>
    Public Property DatumVyroby As DateTime
        Get
            Return _DatumVyroby
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumVyroby), _DatumVyroby, value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text1", "Text 1")>
    Public Property Text1 As String
        Get
            Return _Text1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text1), _Text1, value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text2", "Text 2")>
    Public Property Text2 As String
        Get
            Return _Text2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text2), _Text2, value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text3", "Text 3")>
    Public Property Text3 As String
        Get
            Return _Text3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text3), _Text3, value)
        End Set
    End Property
    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Text4", "Text 4")>
    Public Property Text4 As String
        Get
            Return _Text4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text4), _Text4, value)
        End Set
    End Property
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "SkladovaPozicia", "Pozícia v sklade")>
    Public Property SkladovaPozicia As tSkladovaPozicia
        Get
            Return _SkladovaPozicia
        End Get
        Set(ByVal value As tSkladovaPozicia)
            SetPropertyValue(NameOf(SkladovaPozicia), _SkladovaPozicia, value)
        End Set
    End Property
    ''' <summary>
    ''' NonPersistent keeps this reference in memory only; it is not stored with the state.
    ''' </summary>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "DeleniePol", "Delenie detail")>
    <ClearReference>
    <NonPersistent>
    Public Property DeleniePol As tDeleniePol
        Get
            Return _deleniePol
        End Get
        Set(ByVal value As tDeleniePol)
            SetPropertyValue(NameOf(DeleniePol), _deleniePol, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tKartaStavSarza), "EcoSunDataRes", "Blokovana ", "Blokovaná")>
    Public Property Blokovana As Boolean
        Get
            Return _blokovana
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Blokovana), _blokovana, value)
        End Set
    End Property

    ''' <summary>
    ''' Gives Nothing during IsLoading so no query is built mid-load. Afterwards it creates the
    ''' collection once, with criteria on the movement line's card Oid and the batch, reading
    ''' Karta.Oid, so Karta must be set by the first access.
    ''' </summary>
    Public ReadOnly Property Polozky As XPCollectionSun(Of tPolFsSarza)
        Get
            If IsLoading Then
                Return Nothing
            End If
            If _Polozky Is Nothing Then
                _Polozky = New XPCollectionSun(Of tPolFsSarza)(Uow, CriteriaOperator.Parse("PolFS.SkladKarta.Oid=? and Sarza=?", Karta.Oid, Sarza))
            End If
            Return _Polozky
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins warehouse number, catalog text, batch, three texts and expiry with spaces; the
            ' null-conditional access lets a state lacking card, warehouse or catalog still yield
            ' a string, since a Nothing string concatenates as empty.
            Return Karta?.Sklad?.Cislo + " " + Karta?.Katalog?.CisloNazov + " " + Sarza + " " + Text1 + " " + Text2 + " " + Text3 + " " + Exspiracia.ToShortDateString
        End Get
    End Property
    ''' <summary>
    ''' Returns without action for an empty card Oid or an Oid not found in uow; otherwise delegates
    ''' with lCommit False, so the new state and its tOidKatalog row stay pending in uow until the
    ''' caller commits.
    ''' </summary>
    Public Shared Sub PridajKartaStavSarza(ByVal lKartaOid As Guid, ByVal lSarza As String, ByVal lExspiracia As DateTime, ByVal lDatumVyroby As DateTime, ByVal lUDI As String, ByVal lAplikaciaData As AplikaciaDataEcosun, ByVal uow As UnitOfWorkEcoSun, Optional Text1 As String = "", Optional Text2 As String = "", Optional Text3 As String = "")
        If lKartaOid.IsEmpty Then
            Return
        End If
        Dim lKarta As tKarta = uow.GetObjectByKey(Of tKarta)(lKartaOid)
        If Not lKarta Is Nothing Then
            DajKartaStavSarza(uow, lKarta, lSarza, lExspiracia, lDatumVyroby, lUDI, False, Text1, Text2, Text3)
        End If
    End Sub
    Public Shared Function DajKartaStavSarza(ByVal uowstav As UnitOfWorkEcoSun, lsKarta As tKarta, lSarza As String, lExspiracia As DateTime, lDatumVyroby As DateTime, ByVal lUDI As String, ByVal lCommit As Boolean, Optional Text1 As String = "", Optional Text2 As String = "", Optional Text3 As String = "") As tKartaStavSarza
        ' A card whose Oid still equals the default Guid gets a fresh Oid first, because lId below
        ' is built from the card Oid.
        Dim lGuidNull As New Guid()
        If lGuidNull.Equals(lsKarta.Oid) Then
            lsKarta.Oid = Guid.NewGuid
        End If


        ' Catalogs without batch tracking get no state; the caller receives Nothing and no
        ' registry row is made.
        If lsKarta.Katalog.MaSarze = False Then
            Return Nothing
        End If

        ' Registry key is the card Oid string immediately followed by the batch text, with no
        ' separator.
        Dim lId As String = lsKarta.Oid.ToString + lSarza
        Dim lOidKatalog As tOidKatalog = uowstav.FindObject(Of tOidKatalog)(CriteriaOperator.Parse("Id=?", lId))
        Dim lOidKatalogKarta As Guid
        ' An existing registry row supplies the Oid already used for this card and batch;
        ' otherwise a new Guid is drawn and recorded below.
        If lOidKatalog Is Nothing Then
            lOidKatalogKarta = Guid.NewGuid()
        Else
            lOidKatalogKarta = lOidKatalog.OidOriginal
        End If
        Dim lKartaSarzaStav As tKartaStavSarza = Nothing

        ' A batch for which IsEmpty is true yields Nothing and no registry row.
        If Not lsKarta Is Nothing And Not lSarza.IsEmpty Then
            lKartaSarzaStav = New tKartaStavSarza(uowstav) With {.Oid = lOidKatalogKarta, .Karta = lsKarta, _
            .Sarza = lSarza, .Exspiracia = lExspiracia, .DatumVyroby = lDatumVyroby, .UDI = lUDI, .Text1 = Text1, .Text2 = Text2, .Text3 = Text3}
            If lOidKatalog Is Nothing Then
                ' The registry row is added only when none existed, tagged with the KSarza group
                ' name, so later calls for the same card and batch reuse lOidKatalogKarta.
                lOidKatalog = New tOidKatalog(uowstav) With {.Id = lId, .OidOriginal = lOidKatalogKarta, .TypID = OriginalOID.HladaneSkupiny.KSarza.ToString}
            End If
            ' With lCommit False the new objects stay uncommitted in uowstav; tPolFsSarza relies
            ' on this and finds them again with an in-transaction search.
            If lCommit Then uowstav.CommitChanges()
        End If
        Return lKartaSarzaStav
    End Function

    ''' <summary>
    ''' Written from the caller (tKartaStavBase.PrepocetKomplet): batch lines of this card and batch, quantities only (tDokladFS posts no value to batch states).
    ''' </summary>
    Protected Overrides Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
        ' Card Oid and batch are copied into locals so the query expression captures fixed values
        ' instead of reading this object's properties while the query is built.
        Dim kartaOid As Guid = Karta.Oid
        Dim sarza As String = Me.Sarza
        Dim polozky As IQueryable(Of tPolFsSarza) = New XPQuery(Of tPolFsSarza)(Uow).AsQueryable().Where(Function(p) p.PolFS.SkladKarta.Oid = kartaOid And p.Sarza = sarza)
        ' A default in_datum means no date limit. Otherwise documents up to the end of in_datum's
        ' day are included: an in_datum at 15:30 gives a bound at the midnight that starts the
        ' next day, and Datum must be strictly below it.
        If in_datum <> Date.MinValue Then
            Dim doDatum As Date = in_datum.Date.AddDays(1)
            polozky = polozky.Where(Function(p) p.PolFS.DokladFS.Datum < doDatum)
        End If
        ' Rows are grouped by Tpoh, ObdobieMesiac, DL and the warehouse's NezavislePriemerneCeny
        ' flag, summing Prijem_mj and Vydaj_mj per group into the PolSum fields.
        Return From pol In polozky
               Group By Tpoh = pol.PolFS.DokladFS.Tpoh, Obdobie = pol.PolFS.DokladFS.ObdobieMesiac, DL = pol.PolFS.DokladFS.DL,
                        Nezavisla = pol.PolFS.SkladKarta.Sklad.NezavislePriemerneCeny
               Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj)
               Select New PolSum With {.Tpoh = Tpoh, .ObdobieMesiac = Obdobie, .DL = DL, .NezavislaPriemCena = Nezavisla,
                                       .SumPrijem = SumPrijem, .SumVydaj = SumVydaj}
    End Function
End Class

' Keeps the stock state of one card at one storage position as a subtype of tKartaStavBase stored
' in the parent table. PridajKartaStavPozicia opens its own unit of work, loads the card and
' position by key, and passes them to DajKartaStavPozicia with commit on. DajKartaStavPozicia
' builds the state object and gives it an Oid taken from a tOidKatalog entry keyed by the two
' Oids, so repeated calls for the same pair reuse one Oid. GetPolSum sums position-line quantities
' for the base recalculation, and Polozky lazily loads those same lines for display.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.BG)>
<MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)>
<NazovTabulkyAttribute("Stav na karte a pozícii", "Stavy na kartách a pozíciách")>
Partial Public Class tKartaStavPozicia
    Inherits tKartaStavBase

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _SkladovaPozicia As tSkladovaPozicia
    <DXDisplayName(GetType(tSkladovaPozicia), "EcoSunDataRes", "SkladovaPozicia", "Skladová pozícia")>
    Public Property SkladovaPozicia() As tSkladovaPozicia
        Get
            Return _SkladovaPozicia
        End Get
        Set(ByVal value As tSkladovaPozicia)
            SetPropertyValue(Of tSkladovaPozicia)(NameOf(SkladovaPozicia), _SkladovaPozicia, value)
        End Set
    End Property

    ''' <summary>
    ''' Joins store number, catalog number-and-name and position name with spaces; the
    ''' null-conditionals make any missing part an empty string instead of throwing.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Karta?.Sklad?.Cislo & " " &
                    Karta?.Katalog?.CisloNazov & " " &
                    SkladovaPozicia?.Nazov
        End Get
    End Property

    Private _polozky As XPCollectionSun(Of tPolFsSkladovaPozicia)
    Public ReadOnly Property Polozky() As XPCollectionSun(Of tPolFsSkladovaPozicia)
        Get
            ' Returns Nothing while XPO is still loading the object, so the criteria below never
            ' read a half-loaded Karta or SkladovaPozicia.
            If IsLoading Then Return Nothing

            ' Built once and cached, so later changes to Karta or SkladovaPozicia do not rebuild
            ' it; both must be set on first read, or reading .Oid fails.
            If _polozky Is Nothing Then
                _polozky = New XPCollectionSun(Of tPolFsSkladovaPozicia)(Uow, CriteriaOperator.Parse("PolFS.SkladKarta.Oid=? and SkladovaPozicia.Oid=?", Karta.Oid, SkladovaPozicia.Oid))
            End If
            Return _polozky
        End Get
    End Property

    ''' <summary>
    ''' An empty card Oid returns at once, and an unknown card skips the call; an unknown position
    ''' reaches DajKartaStavPozicia as Nothing, which then returns Nothing and commits nothing.
    ''' </summary>
    Public Shared Sub PridajKartaStavPozicia(ByVal lKartaOid As Guid, ByVal lSkladovaPoziciaOid As Guid, ByVal lAplikaciaData As AplikaciaDataEcosun)
        If lKartaOid.IsEmpty Then
            Exit Sub
        End If
        Using uowstav As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim Karta1 As tKarta
            Dim SkladovaPozicia1 As tSkladovaPozicia
            Karta1 = uowstav.GetObjectByKey(Of tKarta)(lKartaOid)
            SkladovaPozicia1 = uowstav.GetObjectByKey(Of tSkladovaPozicia)(lSkladovaPoziciaOid)
            If Karta1 IsNot Nothing Then
                tKartaStavPozicia.DajKartaStavPozicia(uowstav, Karta1, SkladovaPozicia1, True)
            End If
        End Using
    End Sub

    Public Shared Function DajKartaStavPozicia(ByVal uowstav As UnitOfWorkEcoSun, ByVal lsKarta As tKarta, ByVal lSkladovaPozicia As tSkladovaPozicia, ByVal lCommit As Boolean) As tKartaStavPozicia
        ' Either argument being Nothing returns Nothing before any Oid is assigned or any catalog
        ' lookup runs.
        If (lsKarta Is Nothing) Or (lSkladovaPozicia Is Nothing) Then Return Nothing

        Dim stavNameID As String
        Dim OidOriginal As Guid
        Dim katalogOid As tOidKatalog

        ' Unsaved objects may still carry an empty Oid; giving them a fresh one keeps the key
        ' string below from being built from empty GUIDs.
        If Guid.Empty.Equals(lsKarta.Oid) Then lsKarta.Oid = Guid.NewGuid
        If Guid.Empty.Equals(lSkladovaPozicia.Oid) Then lSkladovaPozicia.Oid = Guid.NewGuid

        ' Two GUIDs in default format are 36 characters each, so the key is 72 characters: card
        ' Oid first, then position Oid.
        stavNameID = lsKarta.Oid.ToString & lSkladovaPozicia.Oid.ToString

        katalogOid = uowstav.FindObject(Of tOidKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Id=?", stavNameID))
        ' No catalog entry means this pair has never been seen, so a new Oid is minted; otherwise
        ' the stored one is reused.
        If katalogOid Is Nothing Then
            OidOriginal = Guid.NewGuid
        Else
            OidOriginal = katalogOid.OidOriginal
        End If

        Dim Result As tKartaStavPozicia = Nothing
        If (lsKarta IsNot Nothing) And (lSkladovaPozicia IsNot Nothing) Then
            ' The new object takes the catalog Oid, so a pair that is found again gets the same
            ' key as before.
            Result = New tKartaStavPozicia(uowstav) With {.Oid = OidOriginal, .Karta = lsKarta, .SkladovaPozicia = lSkladovaPozicia}
            ' Only a missing entry is created; it records key and Oid, and TypID marks it as a
            ' card-position entry so the next call finds it.
            If katalogOid Is Nothing Then katalogOid = New tOidKatalog(uowstav) With {.Id = stavNameID, .OidOriginal = OidOriginal, .TypID = OriginalOID.HladaneSkupiny.KSPozicia.ToString}
            ' With lCommit False, neither the state nor the catalog entry is saved; the caller
            ' must commit uowstav.
            If lCommit = True Then uowstav.CommitChanges()
        End If

        Return Result

    End Function


    ''' <summary>
    ''' Written from the caller (tKartaStavBase.PrepocetKomplet): position lines of this card and stock position, quantities only (tDokladFS posts no value to position states).
    ''' </summary>
    Protected Overrides Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
        ' The Oids are copied into locals so the LINQ expression captures plain Guid values that
        ' XPQuery can translate.
        Dim kartaOid As Guid = Karta.Oid
        Dim poziciaOid As Guid = SkladovaPozicia.Oid
        Dim polozky As IQueryable(Of tPolFsSkladovaPozicia) = New XPQuery(Of tPolFsSkladovaPozicia)(Uow).AsQueryable().Where(Function(p) p.PolFS.SkladKarta.Oid = kartaOid And p.SkladovaPozicia.Oid = poziciaOid)
        ' Date.MinValue, the default for Nothing, means no cutoff: all lines count.
        If in_datum <> Date.MinValue Then
            ' Cutoff is midnight after in_datum, so a time of 14:30 on day D still includes
            ' documents dated at any time on D, and excludes D+1.
            Dim doDatum As Date = in_datum.Date.AddDays(1)
            polozky = polozky.Where(Function(p) p.PolFS.DokladFS.Datum < doDatum)
        End If
        ' One row per movement type, month, DL flag and store's independent-average flag; only
        ' unit quantities are summed, received and issued.
        Return From pol In polozky
               Group By Tpoh = pol.PolFS.DokladFS.Tpoh, Obdobie = pol.PolFS.DokladFS.ObdobieMesiac, DL = pol.PolFS.DokladFS.DL,
                        Nezavisla = pol.PolFS.SkladKarta.Sklad.NezavislePriemerneCeny
               Into SumPrijem = Sum(pol.Prijem_mj), SumVydaj = Sum(pol.Vydaj_mj)
               Select New PolSum With {.Tpoh = Tpoh, .ObdobieMesiac = Obdobie, .DL = DL, .NezavislaPriemCena = Nezavisla,
                                       .SumPrijem = SumPrijem, .SumVydaj = SumVydaj}
    End Function
End Class

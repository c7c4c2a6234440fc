' Keeps a stock record on a card for one production order: it extends tKartaStavBase, is mapped
' into the parent table, and adds the order link. DajKartaStavVyrobnyPrikaz gives each card and
' order pair a stable Oid by storing it in a tOidKatalog row keyed by both Oids.
' PridajKartaStavVyrobnyPrikaz wraps that call in its own unit of work and commits. AktualizujStav
' recalculates only for production warehouses, and GetPolSum narrows the base class's line totals
' to this card and this order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.QueryCo


'tyka sa vyrobnyho prikazu

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Stav na karte pre VP", "Stavy na kartách pre VP")>
<MapInheritance(MapInheritanceType.ParentTable)>
Partial Public Class tKartaStavVyrobnyPrikaz

    Inherits tKartaStavBase


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _vyrobnyPrikaz As tVyrobnyPrikaz
    Public Property VyrobnyPrikaz As tVyrobnyPrikaz
        Get
            Return _vyrobnyPrikaz
        End Get
        Set(value As tVyrobnyPrikaz)
            SetPropertyValue("VyrobnyPrikaz", _vyrobnyPrikaz, value)
        End Set
    End Property

    ''' <summary>
    ''' Outside a production warehouse nothing is recalculated and the stored Stav is returned
    ''' unchanged; otherwise the margin is computed after the base update.
    ''' </summary>
    Public Overloads Overrides Function AktualizujStav() As Decimal
        If Karta.Sklad.Vyrobny Then
            MyBase.AktualizujStav()
            VypocetMarze()

        End If

        Return Me.Stav
    End Function


    Public Overrides ReadOnly Property LogString As String
        Get
            Return Karta?.Sklad?.Cislo & " " & Karta?.Katalog?.CisloNazov & " " & VyrobnyPrikaz?.Cislo.ToString
        End Get
    End Property


    ''' <summary>
    ''' Loads both objects by key in a new unit of work and commits through
    ''' DajKartaStavVyrobnyPrikaz; if either key is not found, nothing is created.
    ''' </summary>
    Public Overloads Shared Sub PridajKartaStavVyrobnyPrikaz(lKartaOid As Guid, lVyrobnyPrikazOid As Guid, lAplikaciaData As AplikaciaDataEcosun)
        Using uow = New UnitOfWorkEcoSun(lAplikaciaData)

            Dim lsKarta = uow.GetObjectByKey(Of tKarta)(lKartaOid)
            Dim lsVyrobnyPrikaz = uow.GetObjectByKey(Of tVyrobnyPrikaz)(lVyrobnyPrikazOid)

            DajKartaStavVyrobnyPrikaz(uow, lsKarta, lsVyrobnyPrikaz, True)

        End Using

    End Sub


    ''' <summary>
    ''' Returns a new state object whose Oid is the same for every call with the same card and
    ''' order. lCommit decides whether the unit of work is committed here or left to the caller.
    ''' </summary>
    Public Overloads Shared Function DajKartaStavVyrobnyPrikaz(uowstav As UnitOfWorkEcoSun, lsKarta As tKarta, lsVyrobnyPrikaz As tVyrobnyPrikaz, lCommit As Boolean) As tKartaStavVyrobnyPrikaz

        Dim lId As String
        Dim lGuidOriginal As Guid

        If lsKarta Is Nothing OrElse lsVyrobnyPrikaz Is Nothing Then Return Nothing

        ' Unsaved objects get an Oid first, because the lookup key below is built from both Oids.
        If Guid.Empty.Equals(lsKarta.Oid) Then lsKarta.Oid = Guid.NewGuid
        If Guid.Empty.Equals(lsVyrobnyPrikaz.Oid) Then lsVyrobnyPrikaz.Oid = Guid.NewGuid


        '1.Najde sa oid originalu podla staticke daneho Oidu FK objektov
        lId = lsKarta.Oid.ToString & lsVyrobnyPrikaz.Oid.ToString

        ' The key is the two Guid strings joined, for example 36 characters of the card Oid
        ' followed by 36 of the order Oid.
        Dim clsOidOriginal As tOidKatalog
        clsOidOriginal = uowstav.FindObject(Of tOidKatalog)(CriteriaOperator.Parse("Id=?", lId))
        ' First call for this pair: a new Oid is created here and stored below, so later calls
        ' reuse it.
        If clsOidOriginal Is Nothing Then
            lGuidOriginal = Guid.NewGuid
        Else
            lGuidOriginal = clsOidOriginal.OidOriginal
        End If

        Dim clsStav As tKartaStavVyrobnyPrikaz = Nothing


        If lsKarta IsNot Nothing And lsVyrobnyPrikaz IsNot Nothing Then

            '2.Ak existuje clsOidOriginal tak nejake kopie sa vytvaraju a len dany report dostane kopiu naspat na povodne Oids a problem sa vyriesi :-)
            clsStav = New tKartaStavVyrobnyPrikaz(uowstav)
            ' A new object is always constructed; reusing the stored Oid is what ties it to
            ' earlier records for the same pair.
            clsStav.Oid = lGuidOriginal
            clsStav.Karta = lsKarta
            clsStav.VyrobnyPrikaz = lsVyrobnyPrikaz

            '3. Vytvori sa novy FK tOidOriginal
            If clsOidOriginal Is Nothing Then
                ' The mapping row is written only once per pair, tagged with the KSVP type so
                ' lookups of different kinds stay apart.
                clsOidOriginal = New tOidKatalog(uowstav)
                clsOidOriginal.Id = lId
                clsOidOriginal.OidOriginal = lGuidOriginal
                clsOidOriginal.TypID = OriginalOID.HladaneSkupiny.KSVP.ToString
            End If

            ' Without a commit, the state object and any new mapping row stay pending in the
            ' caller's unit of work.
            If lCommit Then uowstav.CommitChanges()

        End If

        Return clsStav

    End Function


    ''' <summary>
    ''' Written from the caller (tKartaStavBase.PrepocetKomplet): lines of this card on documents of this production order.
    ''' </summary>
    Protected Overrides Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
        ' Copying the Oids into locals lets the query expression capture plain Guid values instead
        ' of paths through this object.
        Dim kartaOid As Guid = Karta.Oid
        Dim prikazOid As Guid = VyrobnyPrikaz.Oid
        ' Lines whose document has no production order are excluded before the Oid comparison.
        Return SumyPoloziek(New XPQuery(Of tPolFS)(Uow).AsQueryable().Where(Function(p) p.SkladKarta.Oid = kartaOid AndAlso p.DokladFS.VyrobnyPrikaz IsNot Nothing AndAlso p.DokladFS.VyrobnyPrikaz.Oid = prikazOid), in_datum)
    End Function
End Class

' Keeps the balance of one card for one organisation, and optionally one branch, as an XPO object
' stored in its parent's table. It also supplies the document lines that balance is summed from.
' Creation builds a text key from the card, organisation and branch Oids and looks it up in
' tOidKatalog, so a state created again for the same key gets the Oid recorded the first time.
' Lookup goes through DajSelectCriteria, whose criteria depend on the global setting read by
' PoPrevadzkach. When that setting is off, they also depend on whether any stored state carries a
' branch.
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("Stav na karte pre organizáciu", "Stavy na kartách pre organizácie"),
MapInheritance(MapInheritanceType.ParentTable)>
Partial Public Class tKartaStavOrganizacia
    Inherits tKartaStavBase

    Public Shared EditForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ClearReference, DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property
    Private _Organizacia As tOrganizacia

    <ClearReference, DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka() As tPrevadzka
        Get
            Return _prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(Of tPrevadzka)("Prevadzka", _prevadzka, value)
        End Set
    End Property
    Private _prevadzka As tPrevadzka

    ''' <summary>
    ''' The four correction amounts below are plain stored decimals; the base class reaches them
    ''' through the Korekcia to Korekcia4 overrides further down, which return them one to one.
    ''' </summary>
    <Nekopirovat(), NeklonovatRocna(),
    DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "KorekciaStavu", "Korekcia stavu")>
    Public Property KorekciaStavu As Decimal
        Get
            Return _korekciaStavu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaStavu", _korekciaStavu, value)
        End Set
    End Property
    Private _korekciaStavu As Decimal

    <Nekopirovat(), NeklonovatRocna(),
    DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "KorekciaStavu2", "Korekcia stavu 2")>
    Public Property KorekciaStavu2 As Decimal
        Get
            Return _korekciaStavu2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaStavu2", _korekciaStavu2, value)
        End Set
    End Property
    Private _korekciaStavu2 As Decimal

    <Nekopirovat(), NeklonovatRocna(),
    DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "KorekciaStavu3", "Korekcia stavu 3")>
    Public Property KorekciaStavu3 As Decimal
        Get
            Return _korekciaStavu3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaStavu3", _korekciaStavu3, value)
        End Set
    End Property
    Private _korekciaStavu3 As Decimal

    <Nekopirovat(), NeklonovatRocna(),
    DXDisplayName(GetType(tKartaStavOrganizacia), "EcoSunDataRes", "KorekciaStavu4", "Korekcia stavu 4")>
    Public Property KorekciaStavu4 As Decimal
        Get
            Return _korekciaStavu4
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("KorekciaStavu4", _korekciaStavu4, value)
        End Set
    End Property
    Private _korekciaStavu4 As Decimal

    ''' <summary>
    ''' The partner's view is the stored balance with its sign flipped, e.g. Stav 12.5 shows as
    ''' -12.5; as a persistent alias the expression can also be used by XPO in criteria, and
    ''' EvaluateAlias computes it for a loaded object.
    ''' </summary>
    <PersistentAlias("Stav*-1"), ShowInGrid(InGrid.Visible), DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", "StavPartner", "Stav u partnera")>
    Public ReadOnly Property StavPartner As Decimal
        Get
            Return CDec(EvaluateAlias("StavPartner"))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Null-conditional access lets a state with no warehouse, catalogue item, organisation
            ' or branch still be logged; each missing part adds nothing, so a state without a
            ' branch ends with a trailing space.
            Return Karta?.Sklad?.Cislo & " " & Karta?.Katalog?.CisloNazov & " " & Organizacia?.Nazov & " " & Prevadzka?.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Reads the global setting through this object's own unit of work; the shared overload below
    ''' reads the same setting from a passed unit of work, for callers that have no state object
    ''' yet.
    ''' </summary>
    Public ReadOnly Property PoPrevadzkach As Boolean
        Get
            Return Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.StavObaluPoPartnerochRozdelitAjPoPrevadzkach
        End Get
    End Property

    Public Shared ReadOnly Property PoPrevadzkach(uow As UnitOfWorkEcoSun) As Boolean
        Get
            Return uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.StavObaluPoPartnerochRozdelitAjPoPrevadzkach
        End Get
    End Property

    Public Overrides Function Korekcia() As Decimal
        Return KorekciaStavu
    End Function

    Public Overrides Function Korekcia2() As Decimal
        Return KorekciaStavu2
    End Function

    Public Overrides Function Korekcia3() As Decimal
        Return KorekciaStavu3
    End Function

    Public Overrides Function Korekcia4() As Decimal
        Return KorekciaStavu4
    End Function

    ''' <summary>
    ''' Creates a state from Oids alone in a unit of work of its own and commits it there. Nothing
    ''' is created when the card or organisation Oid finds no object, and an empty branch Oid counts
    ''' as no branch. The new object is not handed back.
    ''' </summary>
    Public Shared Sub VytvorKartaStavOrganizacia(lKartaOid As Guid, lOrganizaciaOid As Guid, lPrevadzkaOid As Guid?, lAplikaciaData As AplikaciaDataEcosun)
        Using uowstav As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lsKarta As tKarta = uowstav.GetObjectByKey(Of tKarta)(lKartaOid)
            Dim lsOrganizacia As tOrganizacia = uowstav.GetObjectByKey(Of tOrganizacia)(lOrganizaciaOid)
            Dim lsPrevadzka As tPrevadzka = Nothing
            If lPrevadzkaOid.HasValue AndAlso lPrevadzkaOid <> Guid.Empty Then lsPrevadzka = uowstav.GetObjectByKey(Of tPrevadzka)(lPrevadzkaOid)
            If lsKarta IsNot Nothing AndAlso lsOrganizacia IsNot Nothing Then
                VytvorKartaStavOrganizacia(uowstav, lsKarta, lsOrganizacia, lsPrevadzka, True)
            End If
        End Using
    End Sub


    ''' <summary>
    ''' Always constructs a new state and never searches for an existing one with the same card,
    ''' organisation and branch; unsaved card or organisation objects get a fresh Oid first, so the
    ''' key never holds an empty Guid for them.
    ''' </summary>
    Public Shared Function VytvorKartaStavOrganizacia(uowstav As UnitOfWorkEcoSun, lsKarta As tKarta, lsOrganizacia As tOrganizacia, lsPrevadzka As tPrevadzka, lCommit As Boolean) As tKartaStavOrganizacia
        If Guid.Empty.Equals(lsKarta.Oid) Then lsKarta.Oid = Guid.NewGuid
        If Guid.Empty.Equals(lsOrganizacia.Oid) Then lsOrganizacia.Oid = Guid.NewGuid
        ' With branches switched off the branch is dropped, so neither the key nor the stored
        ' state carries one.
        If Not PoPrevadzkach(uowstav) Then lsPrevadzka = Nothing
        ' Key example: each Guid.ToString is 36 characters, so card plus organisation gives 72
        ' characters, and 108 with a branch.
        Dim lId As String = lsKarta.Oid.ToString & lsOrganizacia.Oid.ToString
        If lsPrevadzka IsNot Nothing Then
            lId = lId & lsPrevadzka.Oid.ToString
        End If
        Dim osk As tOidKatalog = uowstav.FindObject(Of tOidKatalog)(CriteriaOperator.Parse("Id=?", lId))
        Dim lOid As Guid
        ' Without a catalogue entry a new Oid is made; with one, the earlier Oid is reused, so a
        ' state created again for the same key gets the same Oid as before.
        If osk Is Nothing Then
            lOid = Guid.NewGuid()
        Else
            lOid = osk.OidOriginal
        End If
        Dim nsks As tKartaStavOrganizacia = Nothing
        If lsKarta IsNot Nothing And lsOrganizacia IsNot Nothing Then
            nsks = New tKartaStavOrganizacia(uowstav) With {.Oid = lOid,
                                                            .Karta = lsKarta, .Organizacia = lsOrganizacia, .Prevadzka = lsPrevadzka}
            ' The catalogue entry is written only on first creation, tagged KSORG, and is saved by
            ' the same commit as the state.
            If osk Is Nothing Then
                osk = New tOidKatalog(uowstav) With {.Id = lId,
                                                     .OidOriginal = lOid,
                                                     .TypID = OriginalOID.HladaneSkupiny.KSORG.ToString}
            End If
            ' With lCommit False both new objects stay pending in the caller's unit of work until
            ' it commits.
            If lCommit Then
                uowstav.CommitChanges()
            End If
        End If
        Return nsks
    End Function


    Public Shared Function NajdiKartaStavOrganizacia(uow As UnitOfWorkEcoSun, karta As tKarta, org As tOrganizacia, prevadzka As tPrevadzka, Optional InTransaction As Boolean = False) As tKartaStavOrganizacia
        ' A missing branch becomes a null Guid? through ?.Oid; karta and org must not be Nothing.
        Return NajdiKartaStavOrganizacia(uow, karta.Oid, org.Oid, prevadzka?.Oid, InTransaction)
    End Function

    Public Shared Function NajdiKartaStavOrganizacia(uow As UnitOfWorkEcoSun, karta As Guid, org As Guid, prevadzka As Guid?, Optional InTransaction As Boolean = False) As tKartaStavOrganizacia
        Dim sel As CriteriaOperator = DajSelectCriteria(uow, karta, org, prevadzka)
        'najprv zistim, ci nahodou neni v novo
        Dim stav As tKartaStavOrganizacia
        ' The InTransaction search also sees objects created in this unit of work but not yet
        ' committed, such as one made by VytvorKartaStavOrganizacia with lCommit False; the plain
        ' search is the fallback.
        If InTransaction Then
            stav = uow.FindObject(Of tKartaStavOrganizacia)(PersistentCriteriaEvaluationBehavior.InTransaction, sel)
            If stav Is Nothing Then stav = uow.FindObject(Of tKartaStavOrganizacia)(sel)
        Else
            stav = uow.FindObject(Of tKartaStavOrganizacia)(sel)
        End If
        Return stav
    End Function

    ''' <summary>
    ''' Builds the criteria that select one state by card, organisation and branch; a branch that
    ''' ToGuid turns into Guid.Empty always selects the state without a branch.
    ''' </summary>
    Public Shared Function DajSelectCriteria(uow As UnitOfWorkEcoSun, karta As Guid, org As Guid, prevadzka As Guid?) As CriteriaOperator
        Dim sel As CriteriaOperator
        If Not PoPrevadzkach(uow) Then
            'ak nepracujeme stavy organizacii podla prevadzok, dame prevadzku obojstranne null
            'vratane overenia, ci existuje taky stav s hodntou null
            'ak by sa neco stalo a niekde v stavoch bude hodnota, staci to prepocitat..
            Dim q As New XPQuery(Of tKartaStavOrganizacia)(uow)
            ' Queries the states of all cards on every call; e.g. with the setting off and no
            ' branch stored anywhere, a passed branch is ignored and the state without a branch is
            ' matched.
            Dim anyNonNull As Boolean = q.Where(Function(s) s.Prevadzka IsNot Nothing).Any
            If prevadzka.ToGuid = Guid.Empty OrElse Not anyNonNull Then
                sel = CriteriaOperator.Parse("Karta=? and Organizacia=? and isnull(Prevadzka)", karta, org)
            Else
                'ak uz anyNonNull je, tak pouzivame do buducna null ako nespravnu hodnotu
                sel = CriteriaOperator.Parse("Karta=? and Organizacia=? and Prevadzka=?", karta, org, prevadzka)
            End If
        Else
            If prevadzka.ToGuid = Guid.Empty Then
                sel = CriteriaOperator.Parse("Karta=? and Organizacia=? and isnull(Prevadzka)", karta, org)
            Else
                sel = CriteriaOperator.Parse("Karta=? and Organizacia=? and Prevadzka=?", karta, org, prevadzka)
            End If
        End If
        Return sel
    End Function

    ''' <summary>
    ''' Runs the organisation balance recalculation of PrepoctyOasis directly, with True for both
    ''' flags and the optional per-branch override passed on unchanged.
    ''' </summary>
    Public Shared Sub PrepocetSaldoObalovBezProgressBaru(oAplikaciaData As AplikaciaDataEcosun, Optional overrideNastaveniePoPrevadzkach As Tuple(Of Boolean, Boolean) = Nothing)
        Dim prep As New PrepoctyOasis(oAplikaciaData)
        prep.PrepocetStavovOrganizacii(True, True, overrideNastaveniePoPrevadzkach)
    End Sub


    ''' <summary>
    ''' Written from the caller (tKartaStavBase.PrepocetKomplet): lines of this card on documents of this organisation (the partner first where tPolFS.DajOrganizaciuPreStav takes it), and of this branch when states are kept per branch.
    ''' </summary>
    Protected Overrides Function GetPolSum(Optional in_datum As Date = Nothing) As IQueryable(Of PolSum)
        ' The Oids are copied into locals so the query compares against fixed values instead of
        ' reading this object's properties while it is translated.
        Dim kartaOid As Guid = Karta.Oid
        Dim orgOid As Guid = Organizacia.Oid
        Dim polozky As IQueryable(Of tPolFS) = New XPQuery(Of tPolFS)(Uow).AsQueryable().Where(Function(p) p.SkladKarta.Oid = kartaOid)
        ' With Syreza set, a document with a partner counts for that partner and one without
        ' counts for its organisation; e.g. a document of organisation A with partner B counts
        ' toward B's state, not A's.
        If oAplikaciaData.SpolocneAppData.Syreza Then
            polozky = polozky.Where(Function(p) (p.DokladFS.Partner IsNot Nothing And p.DokladFS.Partner.Oid = orgOid) Or (p.DokladFS.Partner Is Nothing And p.DokladFS.Organizacia.Oid = orgOid))
        Else
            polozky = polozky.Where(Function(p) p.DokladFS.Organizacia.Oid = orgOid)
        End If
        ' Branch filtering follows the current setting, not the stored branch alone; with the
        ' setting off every line of the organisation counts, and with it on a state without a
        ' branch takes only lines whose delivery address has no branch.
        If PoPrevadzkach Then
            If Prevadzka Is Nothing Then
                polozky = polozky.Where(Function(p) p.DokladFS.AdresaDorucenia.Prevadzka Is Nothing)
            Else
                Dim prevadzkaOid As Guid = Prevadzka.Oid
                polozky = polozky.Where(Function(p) p.DokladFS.AdresaDorucenia.Prevadzka.Oid = prevadzkaOid)
            End If
        End If
        Return SumyPoloziek(polozky, in_datum)
    End Function
End Class

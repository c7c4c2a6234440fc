' Merges organization records that share a WebMeno value, moving every persisted reference from
' the duplicates onto one chosen target and marking the duplicates invalid, then does the same for
' duplicate addresses and contact numbers inside each target. Spust drives the run:
' VratDuplicityOrganizacii groups the duplicates and collects their references through
' NajdiReferencie, UrciCielovu or UrciCielovuPodlaZoznamu flags one target per group, and Prehod
' with PrehodCore rewrites the referencing fields and commits. All of these share the instance's
' Uow field, which Spust swaps for a year-specific unit of work before a final organization pass.
' The shared helpers PrehodIcoDoWebMeno and NulujWebMeno fill or clear WebMeno, which the grouping
' depends on, and progress is reported through the Zaciatok, Priebeh and Koniec events.
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class TortatixZlucenieOrganizaciiWebMeno : Implements IDisposable

#Region "Clear"
  ''' <summary>
  ''' Set to True at the end of Dispose(Boolean); Dispose() resets it to False first, so the inner
  ''' body runs on each call.
  ''' </summary>
  Private UzBoloDispose As Boolean
  Private ADE As AplikaciaDataEcosun
  Private Uow As UnitOfWorkEcoSun

  ''' <summary>
  ''' Releases only the ADE reference, and only when disposing is True; the flag is set either way.
  ''' </summary>
  Protected Overridable Sub Dispose(disposing As Boolean)
    If UzBoloDispose = False Then
      If disposing = True Then
        ADE = Nothing
      End If
    End If
    UzBoloDispose = True
  End Sub

  Sub Dispose() Implements IDisposable.Dispose
    UzBoloDispose = False
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  ''' <summary>
  ''' The unit of work created here is what every instance method queries and commits through, until
  ''' Spust replaces it.
  ''' </summary>
  Sub New(pADE As AplikaciaDataEcosun)
    ADE = pADE
    Uow = New UnitOfWorkEcoSun(ADE)
  End Sub

  ''' <summary>
  ''' Writes into WebMeno a value derived from each organization's ICO by Retazce.IbaCisla, so
  ''' organizations whose ICO give the same derived value fall into one duplicate group in
  ''' VratDuplicityOrganizacii.
  ''' </summary>
  Public Shared Sub PrehodIcoDoWebMeno(ByVal pADE As AplikaciaDataEcosun)
    Dim Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(pADE)
    ' Projects only Oid and ICO; the query is deferred and runs both at Count and again at the For
    ' Each.
    Dim ICOWebMeno = (From org As tOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                      Select org.Oid, org.ICO)
    With Uow
      .TrackPropertiesModifications = False
      .OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.ConfigureLockingOnTransaction
      .LockingOption = DevExpress.Xpo.LockingOption.None

      Dim LPocet As Integer = ICOWebMeno.Count
      ' The first progress call carries the total as text; each row then reports its ICO and
      ' running index.
      AplikaciaWin.AktualizujProgress("IČO -> WebMeno", String.Empty, LPocet.ToString, -1)

      Dim LIndex As Integer
      For Each lIC In ICOWebMeno
        LIndex += 1
        AplikaciaWin.AktualizujProgress(lIC.ICO, String.Empty, String.Empty, LIndex)

        Dim WebMeno As String = Retazce.IbaCisla(lIC.ICO)
        ' Each update is filtered by the row's Oid, so exactly one organization receives its own
        ' derived value; the lambda only describes which member gets which value.
        Uow.Update(Of tOrganizacia)(Function() New tOrganizacia(Uow) With {.WebMeno = WebMeno}, CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ?", lIC.Oid))
      Next
    End With
    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)
  End Sub

  Public Shared Sub NulujWebMeno(ByVal pADE As AplikaciaDataEcosun)
    Using Uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(pADE)
      With Uow
        .TrackPropertiesModifications = False
        .OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.ConfigureLockingOnTransaction
        .LockingOption = DevExpress.Xpo.LockingOption.None

        ' With Nothing as criteria the update has no filter, so every organization's WebMeno
        ' becomes empty and none will be grouped as a duplicate until WebMeno is filled again.
        Uow.Update(Of tOrganizacia)(Function() New tOrganizacia(Uow) With {.WebMeno = String.Empty}, Nothing)
      End With
    End Using
  End Sub

  ''' <summary>
  ''' Raised by VratDuplicityOrganizacii and Prehod: Zaciatok with a title and total, Priebeh per
  ''' group with text and a 1-based index, Koniec once the loop is done.
  ''' </summary>
  Public Event Zaciatok(pNadpis As String, pCelkom As Integer)
  Public Event Koniec()
  Public Event Priebeh(pText As String, pAktualny As Integer)
#End Region

#Region "Prehod"
  ''' <summary>
  ''' One candidate in a duplicate group: the object, the references NajdiReferencie found to it,
  ''' and whether it was chosen as the target that receives the others' references.
  ''' </summary>
  Private Class clsObjektReferencie(Of T)
    Public Objekt As T
    Public Referencie As List(Of NajdenaReferencia)
    Public Ciel As Boolean

    Sub New()
    End Sub

    ''' <summary>
    ''' Produces log text only when T is tOrganizacia; for addresses and contacts it returns an
    ''' empty string.
    ''' </summary>
    Public Overrides Function ToString() As String
      Dim lText As String = String.Empty
      If GetType(T) Is GetType(tOrganizacia) Then
        Dim lOrganizacia = VratOrganizacia_OfT(Of T)(Objekt)
        lText = $"{lOrganizacia.Nazov}, IČO: {lOrganizacia.ICO}, počet referencií: {Referencie.Count}"
      End If
      Return lText
    End Function
  End Class

  ''' <summary>
  ''' DirectCast through Object lets a generic T be viewed as the concrete type and throws
  ''' InvalidCastException when T is another type; the three helpers below work the same way for
  ''' their types.
  ''' </summary>
  Public Shared Function VratOrganizacia_OfT(Of T)(ByVal pOrganizacia As T) As tOrganizacia
    Return DirectCast(CObj(pOrganizacia), tOrganizacia)
  End Function

  Public Shared Function VratAdresa_OfT(Of T)(ByVal pAdresa As T) As tAdresa
    Return DirectCast(CObj(pAdresa), tAdresa)
  End Function

  Public Shared Function VratKontakt_OfT(Of T)(ByVal pKontakt As T) As tKomunikacneCislo
    Return DirectCast(CObj(pKontakt), tKomunikacneCislo)
  End Function

  Public Shared Function VratXPObject_OfT(Of T)(ByVal pObjekt As T) As XPObjectObneDor
    Return DirectCast(CObj(pObjekt), XPObjectObneDor)
  End Function

  ''' <summary>
  ''' Marks a duplicate organization invalid instead of deleting it; the change is saved by the
  ''' CommitChanges in PrehodCore.
  ''' </summary>
  Private Sub ZapisOrganizacia(Of T)(ByVal pOrganizacia As T)
    Dim lOrganizacia As tOrganizacia = VratOrganizacia_OfT(pOrganizacia)
    With lOrganizacia
      .Neplatny = True
    End With
  End Sub

  Private Sub ZapisAdresa(Of T)(ByVal pAdresa As T)
    Dim lAdresa As tAdresa = VratAdresa_OfT(pAdresa)
    With lAdresa
      ' Example: Popis "Sídlo" becomes "Sídlo | neplatná", an empty Popis becomes "neplatná"; a
      ' repeated run appends the marker again.
      .Popis = If(.Popis.IsNotEmpty, .Popis & " | neplatná", "neplatná")
    End With
  End Sub

  Private Sub ZapisKontakt(Of T)(ByVal pKontakt As T)
    Dim lKontakt As tKomunikacneCislo = VratKontakt_OfT(pKontakt)
    With lKontakt
      ' Same pattern as ZapisAdresa, with its own marker text.
      .Popis = If(.Popis.IsNotEmpty, .Popis & " | neplatný", "neplatný")
    End With
  End Sub

  ''' <summary>
  ''' Prehodi, vsetky duplicitne organizacie
  ''' </summary>
  ''' <param name="pOdpoved"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function Spust(Of T)(ByRef pOdpoved As String) As Boolean
    ' Nothing in this method sets it to False, so the result is True whenever no exception
    ' escapes.
    Dim lVysledok As Boolean = True
    pOdpoved = String.Empty

    ' Full run log; lICOStream collects only the per-group header lines and is written to a
    ' separate file at the end.
    Dim lLogStream As New IO.StringWriter
    Dim lICOStream As New IO.StringWriter
    lLogStream.WriteLine($"--- Začiatok: {Now:G}")

    Dim lDuplicityOrganizacii As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    lDuplicityOrganizacii = VratDuplicityOrganizacii(Of T)()
    ' Targets must be flagged before the log and Prehod, since both read Ciel.
    UrciCielovu(Of T)(lDuplicityOrganizacii)

    ' Targets are kept as objects so the address and contact passes, and the final pass under the
    ' new unit of work, can find them again by Oid.
    Dim lCieloveOrganizacie As New List(Of tOrganizacia)
    For Each lDuplicka In lDuplicityOrganizacii
      For Each org As clsObjektReferencie(Of T) In lDuplicka.Value.Where(Function(x) x.Ciel)
        lCieloveOrganizacie.Add(VratOrganizacia_OfT(org.Objekt))
      Next
    Next

    '--- Log pred prehodenim referencii
    Dim lPocetRefPred As Integer
    ' lPocetRefPred sums references held by non-target organizations before moving; lPocetRefPo
    ' sums the same after re-reading, so the second figure shows what was not moved.
    Dim lPocetRefPo As Integer
    For Each lDuplicita In lDuplicityOrganizacii
      lLogStream.WriteLine($"IČO: {lDuplicita.Key}, počet duplicít: {lDuplicita.Value.Count}")
      lICOStream.WriteLine($"IČO: {lDuplicita.Key}, počet duplicít: {lDuplicita.Value.Count}")
      For Each lOrganizacia In lDuplicita.Value
        lLogStream.WriteLine($"  {lOrganizacia}{If(lOrganizacia.Ciel, " <-- cieľ", String.Empty)}")
        If lOrganizacia.Ciel = False Then
          lPocetRefPred += lOrganizacia.Referencie.Count
        End If
      Next
    Next

    '--- Prehodenie referencii na cielove organizacie
    Prehod(Of T)(lDuplicityOrganizacii)

    '--- Log po prehodeni referencii
    lDuplicityOrganizacii = VratDuplicityOrganizacii(Of T)()
    ' Duplicates are re-read because invalidated organizations keep their WebMeno, so the same
    ' groups return with whatever references they still hold.
    UrciCielovu(Of T)(lDuplicityOrganizacii)
    For Each lDuplicita In lDuplicityOrganizacii
      For Each lOrganizacia In lDuplicita.Value
        If lOrganizacia.Ciel = False Then
          lPocetRefPo += lOrganizacia.Referencie.Count
        End If
      Next
    Next

    lLogStream.WriteLine($"Počet referencií pred: {lPocetRefPred}")
    lLogStream.WriteLine($"Počet referencií po  : {lPocetRefPo}")


    lLogStream.WriteLine("--- Adresy")
    ' Only target organizations get their addresses deduplicated; in each address group the
    ' address with the most references becomes the target (see UrciCielovu).
    For Each iOrganizacia In lCieloveOrganizacie
      lLogStream.WriteLine($"{iOrganizacia.Nazov}, adresy: {iOrganizacia.Adresy.Count}")
      Dim lDuplicityAdries As Dictionary(Of String, List(Of clsObjektReferencie(Of tAdresa)))
      lDuplicityAdries = VratDuplicityAdries(Of tAdresa)(iOrganizacia)
      UrciCielovu(lDuplicityAdries)
      Prehod(lDuplicityAdries)
    Next

    lLogStream.WriteLine("--- Kontakty")
    ' Contacts of each target are handled the same way as addresses, grouped by Cislo.
    For Each iOrganizacia In lCieloveOrganizacie
      lLogStream.WriteLine($"{iOrganizacia.Nazov}, kontakty: {iOrganizacia.KomunikacnyZoznam.Count}")
      Dim lDuplicityKontaktov As Dictionary(Of String, List(Of clsObjektReferencie(Of tKomunikacneCislo)))
      lDuplicityKontaktov = VratDuplicityKontaktov(Of tKomunikacneCislo)(iOrganizacia)
      UrciCielovu(Of tKomunikacneCislo)(lDuplicityKontaktov)
      Prehod(Of tKomunikacneCislo)(lDuplicityKontaktov)
    Next

    ' From here the instance's Uow is the 2019 unit of work from DatoveFunkcieEcosun, for the rest
    ' of this run and any later call on this instance. Targets are matched by Oid against the
    ' earlier list, and a group with no matching Oid makes Prehod throw.
    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ADE, 2019, eAplikaciaTyp.FMUcto, "1")
    lDuplicityOrganizacii = VratDuplicityOrganizacii(Of T)()
    UrciCielovuPodlaZoznamu(Of T)(lDuplicityOrganizacii, lCieloveOrganizacie)
    Prehod(Of T)(lDuplicityOrganizacii)

    lLogStream.WriteLine($"--- Koniec: {Now:G}")

    ' Logs are written only after all passes finish, so an exception earlier means neither file is
    ' written.
    Subory.StrToFile(lLogStream.ToString, IO.Path.Combine(ADE.Cesty.LogDir, "tortatix-zlúčenie-organizácií.log"), True)
    Subory.StrToFile(lICOStream.ToString, IO.Path.Combine(ADE.Cesty.LogDir, "tortatix-zlúčenie-organizácií-zoznam-ičo.log"), True)

    Return lVysledok
  End Function

  ''' <summary>
  ''' Groups the organization's contact numbers in memory by non-empty Cislo and keeps numbers
  ''' occurring more than once; the rows for each such number are then queried through Uow by
  ''' organization Oid and number, and their references gathered.
  ''' </summary>
  Private Function VratDuplicityKontaktov(Of T)(ByVal pOrganizacia As tOrganizacia) As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim DuplicityCisel As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim iDuplicity = (From kom As tKomunikacneCislo In pOrganizacia.KomunikacnyZoznam.OfType(Of tKomunikacneCislo)()
                      Where String.IsNullOrEmpty(kom.Cislo) = False
                      Group By Cislo = kom.Cislo Into skupina = Group
                      Where skupina.Count() > 1
                      Select New With {Cislo})

    '--- Ak je v organizacii viac as 1 komunikacne cislo rovnakeho cisla, tak je to duplicita
    For Each iCislo In iDuplicity
      ' Grouped keys are distinct, so this check only guards against a repeated key.
      If DuplicityCisel.ContainsKey(iCislo.Cislo) = False Then
        DuplicityCisel.Add(iCislo.Cislo, New List(Of clsObjektReferencie(Of T)))
      End If

      '--- Vytiahne duplicitne kontakty a vyhlada referencie
      Dim lDuplicityCisla = New XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse($"([{NameOf(tKomunikacneCislo.Organizacia)}] = ?) And ([{NameOf(tKomunikacneCislo.Cislo)}] = ?)", pOrganizacia.Oid, iCislo.Cislo))
      For Each iObjekt In lDuplicityCisla
        Dim iObjektReferencie = New clsObjektReferencie(Of T)
        iObjektReferencie.Objekt = iObjekt

        ' References are looked up in the contact's own unit of work.
        iObjektReferencie.Referencie = NajdiReferencie(VratKontakt_OfT(Of T)(iObjekt).Uow, iObjekt)

        DuplicityCisel(iCislo.Cislo).Add(iObjektReferencie)
      Next
    Next

    Return DuplicityCisel
  End Function

  ''' <summary>
  ''' Works like VratDuplicityKontaktov, keyed by CelaAdresa: two addresses with the same non-empty
  ''' CelaAdresa form one group, while an address with an empty CelaAdresa is never grouped.
  ''' </summary>
  Private Function VratDuplicityAdries(Of T)(ByVal pOrganizacia As tOrganizacia) As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim DuplicityAdries As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim iDuplicityAdries = (From adr As tAdresa In pOrganizacia.Adresy.OfType(Of tAdresa)()
                            Where String.IsNullOrEmpty(adr.CelaAdresa) = False
                            Group By CelaAdresa = adr.CelaAdresa Into skupina = Group
                            Where skupina.Count() > 1
                            Select New With {CelaAdresa})

    '--- Ak je v organizacii viac ako 1 adresa s rovnakou celou adresou, tak je to duplicita
    For Each iDuplickaAdresa In iDuplicityAdries
      If DuplicityAdries.ContainsKey(iDuplickaAdresa.CelaAdresa) = False Then
        DuplicityAdries.Add(iDuplickaAdresa.CelaAdresa, New List(Of clsObjektReferencie(Of T)))
      End If

      '--- Vytiahne duplicitne adresy a vyhlada referencie
      Dim lDuplicityAdresy = New XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse($"([{NameOf(tAdresa.Organizacia)}] = ?) And ([{NameOf(tAdresa.CelaAdresa)}] = ?)", pOrganizacia.Oid, iDuplickaAdresa.CelaAdresa))
      For Each iObjekt In lDuplicityAdresy
        Dim iObjektReferencie = New clsObjektReferencie(Of T)
        iObjektReferencie.Objekt = iObjekt

        iObjektReferencie.Referencie = NajdiReferencie(VratAdresa_OfT(Of T)(iObjekt).Uow, iObjekt)

        DuplicityAdries(iDuplickaAdresa.CelaAdresa).Add(iObjektReferencie)
      Next
    Next

    Return DuplicityAdries
  End Function

  ''' <summary>
  ''' Prehodi zoznam duplicitnych organizacii tak, ze vymaze duplikaty a referencie prehodi na jednu organizaciu
  ''' </summary>
  ''' <param name="pDuplicity"></param>
  ''' <remarks></remarks>
  Private Sub Prehod(Of T)(ByVal pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))))
    Dim lPocet As Integer = pDuplicity.Count
    Dim lIndex As Integer

    RaiseEvent Zaciatok("Prehodenie referencií", lPocet)
    For Each iDuplicita In pDuplicity
      lIndex += 1
      ' The label says IČO for every type, although the key is the group's WebMeno, CelaAdresa or
      ' Cislo.
      RaiseEvent Priebeh($"IČO: {iDuplicita.Key}: {lIndex}/{lPocet}", lIndex)

      Dim lCieloveObjekty As T = (From ore In iDuplicita.Value Where ore.Ciel Select ore.Objekt).FirstOrDefault()
      If lCieloveObjekty Is Nothing Then
        Throw New Exception($"Chýba cieľový objekt")
      End If
      For Each iOrganizacia In iDuplicita.Value.Where(Function(x) x.Ciel = False)
        PrehodCore(iOrganizacia.Objekt, lCieloveObjekty, iOrganizacia.Referencie)
      Next
    Next
    RaiseEvent Koniec()
  End Sub

  ''' <summary>
  ''' Marks the source invalid by its type, then for each reference field queries the objects of
  ''' that class whose field still holds the source Oid and points them at the target. Committing
  ''' per source saves each moved duplicate before the next one starts.
  ''' </summary>
  Private Sub PrehodCore(Of T)(ByVal pZdroj As T, ByVal pCiel As T, ByVal pReferencie As List(Of NajdenaReferencia))
    If GetType(T) Is GetType(tOrganizacia) Then
      ZapisOrganizacia(pZdroj)
    End If

    If GetType(T) Is GetType(tAdresa) Then
      ZapisAdresa(pZdroj)
    End If

    If GetType(T) Is GetType(tKomunikacneCislo) Then
      ZapisKontakt(pZdroj)
    End If

    For Each iRef In pReferencie
      ' Polia is the semicolon-joined member list built by NajdiReferencie; "A;B" gives two
      ' separate queries.
      For Each iPole In iRef.Polia.Split(";"c)
        Dim lObjekty = New XPCollectionSun(Uow, iRef.ClassInfo, CriteriaOperator.Parse($"[{iPole}] = ?", VratXPObject_OfT(pZdroj).Oid))
        For Each xObj As XPObjectObneDor In lObjekty
          xObj.SetMemberValue(iPole, pCiel)
        Next
      Next
    Next

    Uow.CommitChanges()
  End Sub
#End Region

#Region "Ciele"
  ''' <summary>
  ''' For organizations the target comes from UrciCielovuOrganizaciu over the group sorted by
  ''' reference count; for any other type the candidate with the most references wins, and the
  ''' stable sort keeps the loaded order on ties.
  ''' </summary>
  Private Sub UrciCielovu(Of T)(ByVal pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))))
    For Each iDuplicita In pDuplicity
      If GetType(T) Is GetType(tOrganizacia) Then
        Dim lOrganizacie As New List(Of tOrganizacia)
        For Each org As clsObjektReferencie(Of T) In iDuplicita.Value.OrderByDescending(Function(x) x.Referencie.Count)
          lOrganizacie.Add(VratOrganizacia_OfT(Of T)(org.Objekt))
        Next
        Dim lCielovyOid As Guid = UrciCielovuOrganizaciu(lOrganizacie)

        For Each org As clsObjektReferencie(Of T) In iDuplicita.Value
          ' Only the first candidate with that Oid is flagged, so a group gets one target.
          If DirectCast(VratXPObject_OfT(Of T)(org.Objekt), XPObjectObneDor).Oid = lCielovyOid Then
            org.Ciel = True
            Exit For
          End If
        Next
      Else
        For Each obj In iDuplicita.Value.OrderByDescending(Function(x) x.Referencie.Count)
          obj.Ciel = True
          Exit For
        Next
      End If
    Next
  End Sub

  ''' <summary>
  ''' Prefers an organization whose ICO without trailing spaces equals its WebMeno, else the first
  ''' in the list, which the caller sorted by reference count. Example, both with WebMeno
  ''' "12345678": A with ICO "12 345 678" and 10 references, B with ICO "12345678" and 2; B is
  ''' chosen, and without B's match A would be.
  ''' </summary>
  Private Function UrciCielovuOrganizaciu(ByVal pOrganizacie As List(Of tOrganizacia)) As Guid
    Dim lCieloveID As Guid = Guid.Empty

    '-- Ak je nejaka organizacia so zhodnym ICO a web menom, tak nie treba prehadzovat
    For Each iOrg In pOrganizacie
      If iOrg.ICO.TrimEnd = iOrg.WebMeno Then
        lCieloveID = iOrg.Oid
        Exit For
      End If
    Next

    If lCieloveID.IsEmpty Then
      lCieloveID = pOrganizacie(0).Oid
    End If

    Return lCieloveID
  End Function

  ''' <summary>
  ''' Flags in each group the most-referenced candidate whose Oid is in the given list; groups with
  ''' no listed Oid stay without a target.
  ''' </summary>
  Private Sub UrciCielovuPodlaZoznamu(Of T)(ByVal pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))),
                                            pZoznamCielovych As List(Of tOrganizacia))
    For Each iDuplicita In pDuplicity
      For Each objekt In iDuplicita.Value.OrderByDescending(Function(x) x.Referencie.Count)
        Dim lOrganizacia As tOrganizacia = VratOrganizacia_OfT(objekt.Objekt)
        If pZoznamCielovych.Where(Function(x) x.Oid.Equals(lOrganizacia.Oid)).Any Then
          objekt.Ciel = True
          Exit For
        End If
      Next
    Next
  End Sub
#End Region

#Region "Duplicity"
  ''' <summary>
  ''' Groups organizations by non-empty WebMeno in the query and keeps values shared by more than
  ''' one; for each value the matching rows of T are loaded through Uow with their references.
  ''' Invalidated organizations are not filtered out, so they appear again in later passes.
  ''' </summary>
  Private Function VratDuplicityOrganizacii(Of T)() As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim DuplicityOrganizacii As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
    Dim iDuplickeWebMena = (From org In New XPQuery(Of tOrganizacia)(Uow)
                            Where String.IsNullOrEmpty(org.WebMeno) = False
                            Group By WebMeno = org.WebMeno Into skupina = Group
                            Where skupina.Count > 1
                            Select New With {WebMeno})
    ' Count runs the grouped query once; the For Each below runs it again.
    Dim LPocet As Integer = iDuplickeWebMena.Count
    Dim LIndex As Integer
    RaiseEvent Zaciatok("Načítanie referencií duplicitných IČO", LPocet)
    For Each iDuplickeWebMeno In iDuplickeWebMena
      LIndex += 1
      RaiseEvent Priebeh($"IČO: {iDuplickeWebMeno.WebMeno}: {LIndex}/{LPocet}", LIndex)

      If DuplicityOrganizacii.ContainsKey(iDuplickeWebMeno.WebMeno) = False Then
        DuplicityOrganizacii.Add(iDuplickeWebMeno.WebMeno, New List(Of clsObjektReferencie(Of T)))
      End If

      ' T is expected to be tOrganizacia, since each loaded item is cast by VratOrganizacia_OfT
      ' below.
      Dim DuplicityIco = New XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse("[WebMeno] = ?", iDuplickeWebMeno.WebMeno))
      For Each iOrganizacia In DuplicityIco
        Dim iDuplicita = New clsObjektReferencie(Of T)
        iDuplicita.Objekt = iOrganizacia

        iDuplicita.Referencie = NajdiReferencie(VratOrganizacia_OfT(iOrganizacia).Uow, iOrganizacia)

        DuplicityOrganizacii(iDuplickeWebMeno.WebMeno).Add(iDuplicita)
      Next
    Next
    RaiseEvent Koniec()

    Return DuplicityOrganizacii
  End Function

  ''' <summary>
  ''' Vrati referencie duplicitnej organizacie...
  ''' </summary>
  ''' <param name="pUow"></param>
  ''' <param name="pObject"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function NajdiReferencie(ByVal pUow As UnitOfWorkEcoSun, ByVal pObject As Object) As List(Of NajdenaReferencia)
    Dim lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = pUow.GetClassInfo(pObject)
    Dim lAllTypes As New Dictionary(Of DevExpress.Xpo.Metadata.XPClassInfo, List(Of DevExpress.Xpo.Metadata.XPMemberInfo))
    Dim lReferences As New List(Of NajdenaReferencia)

    lClassInfo.CheckAbstractReference()
    pUow.TypesManager.EnsureIsTypedObjectValid()

    For Each lClass As DevExpress.Xpo.Metadata.XPClassInfo In pUow.Dictionary.Classes
      If lClass.IsPersistent = False Then
        Continue For
      End If

      For Each lMember As DevExpress.Xpo.Metadata.XPMemberInfo In lClass.ObjectProperties
        ' A member qualifies when pObject's class is assignable to its reference type, so
        ' properties typed as a base class are searched too.
        If lClassInfo.IsAssignableTo(lMember.ReferenceType) = False Then
          Continue For
        End If

        ' Members are keyed by the class that maps them, and the Contains check keeps a member
        ' inherited by several classes from being listed twice.
        Dim lMappingClass As DevExpress.Xpo.Metadata.XPClassInfo = lMember.GetMappingClass(lClass)
        Dim lMembers As List(Of DevExpress.Xpo.Metadata.XPMemberInfo) = Nothing
        If lAllTypes.TryGetValue(lMappingClass, lMembers) = False Then
          lMembers = New List(Of DevExpress.Xpo.Metadata.XPMemberInfo)
          lAllTypes.Add(lMappingClass, lMembers)
        End If

        If lMembers.Contains(lMember) = False Then
          lMembers.Add(lMember)
        End If
      Next
    Next

    For Each lClass As DevExpress.Xpo.Metadata.XPClassInfo In lAllTypes.Keys
      ' References from these classes are neither counted nor moved when Melvavel is off.
      If pUow.AplikaciaData.SpolocneAppData.Melvavel = False AndAlso lClass.AssemblyName.ToLower.Contains(".melvavel") Then
        Continue For
      End If

      Dim lMemberStr As String = String.Empty
      Dim lCrit As CriteriaOperator = Nothing

      For Each lMeber In lAllTypes(lClass)
        ' CriteriaOperator.Or ignores the Nothing start value, so the first pass yields a single
        ' condition; with members A and B the criteria becomes A = ? Or B = ?, and lMemberStr
        ' becomes "A;B;".
        lCrit = CriteriaOperator.Or(lCrit, CriteriaOperator.Parse($"{lMeber.Name} = ?", pObject))
        lMemberStr = lMemberStr & lMeber.Name & ";"
      Next

      ' Drops the trailing semicolon; each key was added together with a member, so the string is
      ' never empty here.
      lMemberStr = lMemberStr.Substring(0, lMemberStr.Length - 1)
      Dim lObjects As XPCollectionSun = Nothing
      ' Count() is evaluated for the whole class in one call instead of loading the referencing
      ' objects.
      Dim lJe As Integer = CInt(pUow.Evaluate(lClass, CriteriaOperator.Parse("Count()"), lCrit))
      If lJe > 0 Then
        lReferences.Add(New NajdenaReferencia() With {
                        .ClassInfo = lClass,
                        .Polia = lMemberStr,
                        .Pocet = lJe
                        })
      End If

      If lObjects IsNot Nothing Then
        For Each item As XPObjectObneDor In lObjects
          If item.IsDeleted Then
            For Each lPole In lMemberStr.Split(";"c)
              item.SetMemberValue(lPole, Nothing)
            Next
          End If
        Next
      End If
    Next

    Return lReferences
  End Function

#End Region

End Class

' Merges organizations that share an ICO by moving every reference from the duplicates onto one
' chosen target and flagging the duplicates as invalid. Spust drives the run:
' VratDuplicityOrganizacii groups the duplicates and counts their references with NajdiReferencie,
' UrciCielovu picks a target per group, and Prehod and PrehodCore repoint and commit. The same
' merge is then repeated for duplicate addresses and contact numbers inside each target
' organization, and a final organization pass reuses the first targets. All queries and commits go
' through the shared Uow field, and Zaciatok, Priebeh and Koniec bracket each long phase for
' progress display.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class TortatixZlucenieOrganizacii
   Implements IDisposable

   ''' <summary>
   ''' Set to True once Dispose(Boolean) has run.
   ''' </summary>
   Private UzBoloDispose As Boolean
   Private ADE As AplikaciaDataEcosun
   ''' <summary>
   ''' Unit of work shared by every query, collection and CommitChanges of the merge; created in the
   ''' constructor and replaced inside Spust before the final organization pass.
   ''' </summary>
   Private Uow As UnitOfWorkEcoSun

   ''' <summary>
   ''' Pairs one duplicate object with the references found to it; Ciel marks the single object in
   ''' its group that the others are merged into.
   ''' </summary>
   Private Class clsObjektReferencie(Of T)
      Public Objekt As T
      Public Referencie As List(Of NajdenaReferencia)
      Public Ciel As Boolean

      Public Sub New()
      End Sub

      ''' <summary>
      ''' Only organizations produce text, e.g. "Firma, počet referencií: 4"; for any other T the
      ''' result is an empty string.
      ''' </summary>
      Public Overrides Function ToString() As String
         Dim lTyp As Type
         Dim lText As String = String.Empty

         lTyp = GetType(T)
         If lTyp = GetType(tOrganizacia) Then
            lText = $"{VratOrganizacia_OfT(Of T)(Me.Objekt).Nazov}, počet referencií: {Me.Referencie.Count}"
         End If
         Return lText
      End Function
   End Class

   ''' <summary>
   ''' Zaciatok opens a phase with its total, Priebeh reports the 1-based position inside it, Koniec
   ''' closes it.
   ''' </summary>
   Public Event Zaciatok(pNadpis As String, pCelkom As Integer)
   Public Event Koniec()
   Public Event Priebeh(pText As String, pAktualny As Integer)

   ''' <summary>
   ''' With disposing True only the application data reference is dropped.
   ''' </summary>
   Protected Overridable Sub Dispose(disposing As Boolean)
      If Not UzBoloDispose Then
         If disposing Then
            Me.ADE = Nothing
         End If
      End If
      UzBoloDispose = True
   End Sub

   Public Sub Dispose() Implements IDisposable.Dispose
      UzBoloDispose = False
      Me.Dispose(True)
      GC.SuppressFinalize(Me)
   End Sub

   ''' <summary>
   ''' The unit of work built here serves every query and commit in Spust until it is replaced
   ''' there.
   ''' </summary>
   Public Sub New(pADE As AplikaciaDataEcosun)
      Me.ADE = pADE
      Me.Uow = New UnitOfWorkEcoSun(pADE)
   End Sub

   ''' <summary>
   ''' For each organization, WebMeno of the row with the matching Oid gets the value
   ''' Retazce.IbaCisla returns for its ICO, with progress reported through AplikaciaWin: total
   ''' first, then the running position, then a closing call.
   ''' </summary>
   Public Shared Sub PrehodIcoDoWebMeno(pADE As AplikaciaDataEcosun)
      Using lUow As New UnitOfWorkEcoSun(pADE)
         Dim lQuery As DevExpress.Xpo.XPQuery(Of tOrganizacia) = New DevExpress.Xpo.XPQuery(Of tOrganizacia)(lUow)
         Dim lZoznam = From org In lQuery
                       Select org.Oid, org.ICO
         Dim lPocet As Integer
         Dim lObsadenost As Integer
         ' Change tracking and locking are relaxed on this unit of work before the per-row
         ' updates.
         lUow.TrackPropertiesModifications = False
         lUow.OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.MergeCollisionIgnore
         lUow.LockingOption = DevExpress.Xpo.LockingOption.None
         ' Count runs the projection query once for the total; the loop below runs it again to
         ' read the rows.
         lPocet = lZoznam.Count
         AplikaciaWin.AktualizujProgress("IČO -> WebMeno", String.Empty, lPocet.ToString, -1, False, False)
         For Each lZaznam In lZoznam
            lObsadenost += 1
            AplikaciaWin.AktualizujProgress(lZaznam.ICO, String.Empty, String.Empty, lObsadenost, False, False)
            Dim lIco As String
            lIco = Retazce.IbaCisla(lZaznam.ICO)
            lUow.Update(Of tOrganizacia)(Function() New tOrganizacia(lUow) With {.WebMeno = lIco}, CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), lZaznam.Oid))
         Next
         AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
      End Using
   End Sub

   ''' <summary>
   ''' A Nothing criteria applies no filter, so WebMeno becomes an empty string on every
   ''' organization.
   ''' </summary>
   Public Shared Sub NulujWebMeno(pADE As AplikaciaDataEcosun)
      Using lUow As New UnitOfWorkEcoSun(pADE)
         lUow.TrackPropertiesModifications = False
         lUow.OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.MergeCollisionIgnore
         lUow.LockingOption = DevExpress.Xpo.LockingOption.None
         lUow.Update(Of tOrganizacia)(Function() New tOrganizacia(lUow) With {.WebMeno = String.Empty}, Nothing)
      End Using
   End Sub

   ''' <summary>
   ''' Runs the whole merge and writes both logs; pOdpoved is only cleared and the result is True
   ''' unless an exception ends the run.
   ''' </summary>
   Public Function Spust(Of T)(ByRef pOdpoved As String) As Boolean
      Dim lOK As Boolean = True
      Dim lDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
      Dim lKontaktDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of tKomunikacneCislo)))
      Dim lAdresaDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of tAdresa)))

      pOdpoved = String.Empty

      Dim lSb As New IO.StringWriter
      Dim lSbIco As New IO.StringWriter
      Dim lStarePocetReferencii As Integer
      Dim lNovePocetReferencii As Integer
      Dim lZoznamCielovychOrganizacii As List(Of tOrganizacia)

      lSb.WriteLine($"--- Začiatok: {Now:G}")

      ' Targets of the first pass are captured in a list so the final pass can force the same
      ' organizations as targets.
      lDuplicity = Me.VratDuplicityOrganizacii(Of T)()
      Me.UrciCielovu(Of T)(lDuplicity)
      lZoznamCielovychOrganizacii = New List(Of tOrganizacia)
      For Each lObjektRef In lDuplicity.Values
         For Each lObjekt In lObjektRef.Where(Function(x As clsObjektReferencie(Of T))
                                                 Return x.Ciel
                                              End Function)
            lZoznamCielovychOrganizacii.Add(VratOrganizacia_OfT(Of T)(lObjekt.Objekt))
         Next
      Next

      ' Example: an ICO with three organizations having 5, 2 and 0 references picks the one with 5
      ' as target and adds 2 + 0 = 2 to the "before" count.
      For Each lDupl In lDuplicity
         lSb.WriteLine($"IČO: {lDupl.Key}, počet duplicít: {lDupl.Value.Count}")
         lSbIco.WriteLine($"IČO: {lDupl.Key}, počet duplicít: {lDupl.Value.Count}")
         For Each lObj In lDupl.Value
            lSb.WriteLine($"  {lObj}{If(lObj.Ciel, " <-- cieľ", String.Empty)}")
            If Not lObj.Ciel Then
               lStarePocetReferencii += lObj.Referencie.Count
            End If
         Next
      Next

      Me.Prehod(Of T)(lDuplicity)

      ' Merged sources are only flagged Neplatny and keep their ICO, so they are found again; the
      ' references still pointing at non-targets give the "after" figure.
      lDuplicity = Me.VratDuplicityOrganizacii(Of T)()
      Me.UrciCielovu(Of T)(lDuplicity)
      For Each lDupl In lDuplicity
         For Each lObj In lDupl.Value
            If Not lObj.Ciel Then
               lNovePocetReferencii += lObj.Referencie.Count
            End If
         Next
      Next

      lSb.WriteLine($"Počet referencií pred: {lStarePocetReferencii}")
      lSb.WriteLine($"Počet referencií po  : {lNovePocetReferencii}")

      lSb.WriteLine("--- Adresy")
      ' Each target organization then has its duplicate addresses, grouped by CelaAdresa, merged
      ' the same way.
      For Each lOrg In lZoznamCielovychOrganizacii
         lSb.WriteLine($"{lOrg.Nazov}, adresy: {lOrg.Adresy.Count}")
         lAdresaDuplicity = Me.VratDuplicityAdries(Of tAdresa)(lOrg)
         Me.UrciCielovu(Of tAdresa)(lAdresaDuplicity)
         Me.Prehod(Of tAdresa)(lAdresaDuplicity)
      Next

      lSb.WriteLine("--- Kontakty")
      ' Same merge for contact numbers grouped by Cislo within each target organization.
      For Each lOrg In lZoznamCielovychOrganizacii
         lSb.WriteLine($"{lOrg.Nazov}, kontakty: {lOrg.KomunikacnyZoznam.Count}")
         lKontaktDuplicity = Me.VratDuplicityKontaktov(Of tKomunikacneCislo)(lOrg)
         Me.UrciCielovu(Of tKomunikacneCislo)(lKontaktDuplicity)
         Me.Prehod(Of tKomunikacneCislo)(lKontaktDuplicity)
      Next

      ' From here on queries and commits go through the new unit of work; the target list still
      ' holds objects from the earlier one.
      Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.ADE, 2019, eAplikaciaTyp.melvavel, "1")

      lDuplicity = Me.VratDuplicityOrganizacii(Of T)()
      ' Targets are forced to the organizations chosen in the first pass instead of recomputed
      ' from reference counts.
      Me.UrciCielovuPodlaZoznamu(Of T)(lDuplicity, lZoznamCielovychOrganizacii)
      Me.Prehod(Of T)(lDuplicity)

      lSb.WriteLine($"--- Koniec: {Now:G}")

      ' The detailed log and the plain ICO list go to two separate files in the LogDir folder.
      Subory.StrToFile(lSb.ToString, IO.Path.Combine(Me.ADE.Cesty.LogDir, "tortatix-zlúčenie-organizácií.log"), True, "")
      Subory.StrToFile(lSbIco.ToString, IO.Path.Combine(Me.ADE.Cesty.LogDir, "tortatix-zlúčenie-organizácií-zoznam-ičo.log"), True, "")

      Return lOK
   End Function

   ''' <summary>
   ''' Groups the organization's contacts by Cislo, ignoring null or empty numbers, and keeps only
   ''' numbers that occur more than once; e.g. numbers A, A, B yield one key A. Each group is then
   ''' reloaded from Uow by organization Oid and number, and each contact gets its references.
   ''' </summary>
   Private Function VratDuplicityKontaktov(Of T)(pOrganizacia As tOrganizacia) As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
      Dim lObjekty As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))

      Dim lSkupiny = (From lKontakt In pOrganizacia.KomunikacnyZoznam.OfType(Of tKomunikacneCislo)()
                      Where (Not String.IsNullOrEmpty(lKontakt.Cislo))
                      Group By lKontakt.Cislo Into skupina = Group
                      Where (skupina.Count > 1)
                      Select New With {Cislo})

      For Each lKont In lSkupiny
         Dim lKontakty As ObneDor.Fw.Data.XPCollectionSun(Of T)
         If Not lObjekty.ContainsKey(lKont.Cislo) Then
            lObjekty.Add(lKont.Cislo, New List(Of clsObjektReferencie(Of T)))
         End If

         lKontakty = New ObneDor.Fw.Data.XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse("([Organizacia] = ?) And ([Cislo] = ?)", pOrganizacia.Oid, lKont.Cislo))
         For Each lKon In lKontakty
            Dim lObjRef As List(Of clsObjektReferencie(Of T))
            Dim lRef As List(Of NajdenaReferencia)
            lObjRef = lObjekty(lKont.Cislo)

            ' References are searched in the unit of work the contact itself belongs to.
            lRef = NajdiReferencie(VratKontakt_OfT(Of T)(lKon).Uow, lKon)

            lObjRef.Add(New clsObjektReferencie(Of T) With {.Objekt = lKon, .Referencie = lRef})
         Next

      Next
      Return lObjekty
   End Function

   ''' <summary>
   ''' Same grouping as for contacts, keyed by CelaAdresa; addresses with a null or empty CelaAdresa
   ''' are never merged.
   ''' </summary>
   Private Function VratDuplicityAdries(Of T)(pOrganizacia As tOrganizacia) As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
      Dim lObjekty As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))

      Dim lSkupiny = (From lAdresa In pOrganizacia.Adresy.OfType(Of tAdresa)()
                      Where (Not String.IsNullOrEmpty(lAdresa.CelaAdresa))
                      Group By lAdresa.CelaAdresa Into skupina = Group
                      Where (skupina.Count > 1)
                      Select New With {CelaAdresa})

      For Each lAdr In lSkupiny
         Dim lAdresy As ObneDor.Fw.Data.XPCollectionSun(Of T)
         If Not lObjekty.ContainsKey(lAdr.CelaAdresa) Then
            lObjekty.Add(lAdr.CelaAdresa, New List(Of clsObjektReferencie(Of T)))
         End If

         lAdresy = New ObneDor.Fw.Data.XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse("([Organizacia] = ?) And ([CelaAdresa] = ?)", pOrganizacia.Oid, lAdr.CelaAdresa))
         For Each lAdresa In lAdresy
            Dim lObjRef As List(Of clsObjektReferencie(Of T))
            Dim lRef As List(Of NajdenaReferencia)
            lObjRef = lObjekty(lAdr.CelaAdresa)

            ' References are searched in the unit of work the address belongs to.
            lRef = NajdiReferencie(VratAdresa_OfT(Of T)(lAdresa).Uow, lAdresa)

            lObjRef.Add(New clsObjektReferencie(Of T) With {.Objekt = lAdresa, .Referencie = lRef})
         Next

      Next
      Return lObjekty
   End Function

   ''' <summary>
   ''' Repoints each group onto its target, raising one Priebeh per group key.
   ''' </summary>
   Private Sub Prehod(Of T)(pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))))
      Dim lPocet As Integer
      Dim lAktualny As Integer
      Dim lCiel As T

      lPocet = pDuplicity.Count
      RaiseEvent Zaciatok("Prehodenie referencií", lPocet)
      For Each lDupl In pDuplicity
         Dim lObj As List(Of clsObjektReferencie(Of T))
         lAktualny += 1
         RaiseEvent Priebeh($"IČO: {lDupl.Key}: {lAktualny}/{lPocet}", lAktualny)
         lObj = lDupl.Value
         lCiel = (From ore In lObj
                  Where (ore.Ciel)
                  Select ore.Objekt).FirstOrDefault
         ' A group without a target stops the whole pass; groups handled before it are already
         ' committed because PrehodCore commits after each source.
         If lCiel Is Nothing Then
            Throw New Exception("Chýba cieľový objekt")
         End If
         For Each lZdroj In lDupl.Value.Where(Function(x As clsObjektReferencie(Of T))
                                                 Return Not x.Ciel
                                              End Function)
            PrehodCore(Of T)(lZdroj.Objekt, lCiel, lZdroj.Referencie)
         Next
      Next
      RaiseEvent Koniec()
   End Sub

   ''' <summary>
   ''' Marks the source as invalid according to its type, then for every referencing class and each
   ''' member listed in Polia loads the objects whose member holds the source's Oid and sets it to
   ''' the target. Example: Polia "A;B" gives two queries, one on [A] and one on [B]. The marker and
   ''' all repointed members are saved by one commit per source.
   ''' </summary>
   Private Sub PrehodCore(Of T)(pZdroj As T, pCiel As T, pReferencie As List(Of NajdenaReferencia))
      Dim lObjekty As ObneDor.Fw.Data.XPCollectionSun

      If GetType(T) Is GetType(tOrganizacia) Then
         Me.ZapisOrganizacia(Of T)(pZdroj)
      End If
      If GetType(T) Is GetType(tAdresa) Then
         Me.ZapisAdresa(Of T)(pZdroj)
      End If
      If GetType(T) Is GetType(tKomunikacneCislo) Then
         Me.ZapisKontakt(Of T)(pZdroj)
      End If

      For Each lAdresa In pReferencie
         For Each lPole In lAdresa.Polia.Split(CChar(";"))
            ' Collections are loaded through the shared Uow, so the objects changed here are the
            ' ones the commit below saves.
            lObjekty = New ObneDor.Fw.Data.XPCollectionSun(Uow, lAdresa.ClassInfo, CriteriaOperator.Parse($"[{lPole}] = ?", VratXPObject_OfT(Of T)(pZdroj).Oid))
            For Each lObjekt As ObneDor.Fw.Data.XPObjectObneDor In lObjekty
               lObjekt.SetMemberValue(lPole, pCiel)
            Next
         Next
      Next
      Me.Uow.CommitChanges()
   End Sub

   ''' <summary>
   ''' OrderByDescending is stable, so with counts 3, 7, 7 the first of the two 7s in list order
   ''' becomes the target.
   ''' </summary>
   Private Sub UrciCielovu(Of T)(pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))))
      For Each lDupl In pDuplicity
         Dim lObjekty As List(Of clsObjektReferencie(Of T))
         lObjekty = lDupl.Value
         For Each lObjekt In lObjekty.OrderByDescending(Function(x As clsObjektReferencie(Of T))
                                                           Return x.Referencie.Count
                                                        End Function)
            lObjekt.Ciel = True
            ' cieľom je organizácia, ktorá má najviac referencií
            Exit For
         Next
      Next
   End Sub

   ''' <summary>
   ''' Walks each group from most to fewest references and takes the first organization whose Oid is
   ''' in the target list; a group with no match stays without a target and Prehod then throws.
   ''' Matching by Oid is needed because the list objects come from another unit of work.
   ''' </summary>
   Private Sub UrciCielovuPodlaZoznamu(Of T)(pDuplicity As Dictionary(Of String, List(Of clsObjektReferencie(Of T))), pZoznamCielovych As List(Of tOrganizacia))
      For Each lDupl In pDuplicity
         Dim lObjekty As List(Of clsObjektReferencie(Of T))
         lObjekty = lDupl.Value
         For Each lObjekt In lObjekty.OrderByDescending(Function(x As clsObjektReferencie(Of T))
                                                           Return x.Referencie.Count
                                                        End Function)
            Dim lOrg As tOrganizacia = VratOrganizacia_OfT(Of T)(lObjekt.Objekt)
            If pZoznamCielovych.Where(Function(x As tOrganizacia)
                                         Return x.Oid.Equals(lOrg.Oid)
                                      End Function).Any Then
               lObjekt.Ciel = True
               Exit For
            End If
         Next
      Next
   End Sub

   ''' <summary>
   ''' Groups organizations in Uow by non-empty ICO, keeps ICOs occurring more than once, then loads
   ''' each group as T and attaches its references. T has to be tOrganizacia because each loaded
   ''' object is cast with VratOrganizacia_OfT.
   ''' </summary>
   Private Function VratDuplicityOrganizacii(Of T)() As Dictionary(Of String, List(Of clsObjektReferencie(Of T)))
      Dim lObjekty As New Dictionary(Of String, List(Of clsObjektReferencie(Of T)))

      Dim lSkupiny = From org In New DevExpress.Xpo.XPQuery(Of tOrganizacia)(Uow)
                     Where (Not String.IsNullOrEmpty(org.ICO))
                     Group By org.ICO Into skupina = Group
                     Where (skupina.Count > 1)
                     Select New With {ICO}


      Dim lOrganizacie As ObneDor.Fw.Data.XPCollectionSun(Of T)
      Dim lPocet As Integer
      Dim lAktualny As Integer
      ' Count executes the grouping query for the total; the loop executes it again.
      lPocet = lSkupiny.Count
      RaiseEvent Zaciatok("Načítanie referencií duplicitných IČO", lPocet)
      For Each lDup In lSkupiny
         Dim lObj As List(Of clsObjektReferencie(Of T))
         lAktualny += 1
         RaiseEvent Priebeh($"IČO: {lDup.ICO}: {lAktualny}/{lPocet}", lAktualny)
         If Not lObjekty.ContainsKey(lDup.ICO) Then
            lObjekty.Add(lDup.ICO, New List(Of clsObjektReferencie(Of T)))
         End If
         lOrganizacie = New ObneDor.Fw.Data.XPCollectionSun(Of T)(Uow, CriteriaOperator.Parse("[ICO] = ?", lDup.ICO))
         For Each lOrg In lOrganizacie
            Dim lRef As List(Of NajdenaReferencia)
            lObj = lObjekty(lDup.ICO)
            Dim lRefObj As New clsObjektReferencie(Of T)
            lRefObj.Objekt = lOrg
            lRef = NajdiReferencie(VratOrganizacia_OfT(Of T)(lOrg).Uow, lOrg)
            lRefObj.Referencie = lRef
            lObj.Add(lRefObj)
         Next
      Next
      RaiseEvent Koniec()
      Return lObjekty
   End Function

   ''' <summary>
   ''' Scans every persistent class for reference members that can hold pObject, groups those
   ''' members under the class that maps them, and counts for each class the objects whose any
   ''' listed member equals pObject. Only classes with a count above zero are returned, each with
   ''' the class, the member names joined by ";" and the count.
   ''' </summary>
   Private Function NajdiReferencie(pUow As UnitOfWorkEcoSun, pObject As Object) As List(Of NajdenaReferencia)
      Dim lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = pUow.GetClassInfo(pObject)
      Dim lMaping As New Dictionary(Of DevExpress.Xpo.Metadata.XPClassInfo, List(Of DevExpress.Xpo.Metadata.XPMemberInfo))
      Dim lOdkazy As New List(Of NajdenaReferencia)

      lClassInfo.CheckAbstractReference()
      pUow.TypesManager.EnsureIsTypedObjectValid()
      ' naplním slovník kde kľúč je z ancestor classy v nej je zoznam referencií
      For Each lTable As DevExpress.Xpo.Metadata.XPClassInfo In pUow.Dictionary.Classes
         If Not lTable.IsPersistent Then
            Continue For
         End If
         For Each lMember As DevExpress.Xpo.Metadata.XPMemberInfo In lTable.ObjectProperties
            ' IsAssignableTo also admits members typed as a base class of the object, so
            ' references declared against an ancestor are found.
            If Not lClassInfo.IsAssignableTo(lMember.ReferenceType) Then
               Continue For
            End If
            ' A member inherited by several classes maps to the same owning class, so it is
            ' grouped and counted once there; the Contains check stops it being added twice.
            Dim lClassInfoForTable As DevExpress.Xpo.Metadata.XPClassInfo = lMember.GetMappingClass(lTable)
            Dim lColColection As List(Of DevExpress.Xpo.Metadata.XPMemberInfo)
            lColColection = Nothing
            If Not lMaping.TryGetValue(lClassInfoForTable, lColColection) Then
               lColColection = New List(Of DevExpress.Xpo.Metadata.XPMemberInfo)
               lMaping.Add(lClassInfoForTable, lColColection)
            End If
            If Not lColColection.Contains(lMember) Then
               lColColection.Add(lMember)
            End If
         Next
      Next

      For Each lAncestorClassInfo As DevExpress.Xpo.Metadata.XPClassInfo In lMaping.Keys
         ' Classes from assemblies whose name contains ".melvavel" are skipped unless the application
         ' runs as Melvavel.
         If Not (pUow.AplikaciaData.SpolocneAppData.Melvavel) AndAlso lAncestorClassInfo.AssemblyName.ToLower.Contains(".melvavel") Then
            Continue For
         End If

         Dim lPolia As String = String.Empty
         Dim lCriteria As CriteriaOperator = Nothing
         Dim lCount As Integer ' referenced objects count
         Dim lBaseCollections As XPCollectionSun

         ' Or with a Nothing first operand yields just the second, so members X and Y give "X = ?
         ' Or Y = ?" and Polia "X;Y".
         For Each lMemberInfo As DevExpress.Xpo.Metadata.XPMemberInfo In DirectCast(lMaping(lAncestorClassInfo), System.Collections.IEnumerable)
            lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse($"{lMemberInfo.Name} = ?", pObject))
            lPolia = lPolia & lMemberInfo.Name & ";"
         Next

         ' Removes the trailing ";"; the string is never empty because every key was added
         ' together with at least one member.
         lPolia = lPolia.Substring(0, lPolia.Length - 1)
         lBaseCollections = Nothing

         ' Counts the objects of that class matching any of the member conditions.
         lCount = CInt(pUow.Evaluate(lAncestorClassInfo, CriteriaOperator.Parse("Count()"), lCriteria))
         If lCount > 0 Then
            lOdkazy.Add(New NajdenaReferencia With {.ClassInfo = lAncestorClassInfo, .Polia = lPolia, .Pocet = lCount})
         End If
         If lBaseCollections IsNot Nothing Then
            For Each lObj As XPObjectObneDor In lBaseCollections
               If lObj.IsDeleted Then
                  For Each lPole In lPolia.Split(CChar(";"))
                     lObj.SetMemberValue(lPole, Nothing)
                  Next
               End If
            Next
         End If
      Next

      Return lOdkazy
   End Function

   ''' <summary>
   ''' Boxing through CObj lets a generic T be cast; a value that is not of the target type raises
   ''' InvalidCastException.
   ''' </summary>
   Public Shared Function VratOrganizacia_OfT(Of T)(pOrganizacia As T) As tOrganizacia
      Return DirectCast(CObj(pOrganizacia), tOrganizacia)
   End Function

   Public Shared Function VratAdresa_OfT(Of T)(pAdresa As T) As tAdresa
      Return DirectCast(CObj(pAdresa), tAdresa)
   End Function

   Public Shared Function VratKontakt_OfT(Of T)(pKontakt As T) As tKomunikacneCislo
      Return DirectCast(CObj(pKontakt), tKomunikacneCislo)
   End Function

   Public Shared Function VratXPObject_OfT(Of T)(pObjekt As T) As ObneDor.Fw.Data.XPObjectObneDor
      Return DirectCast(CObj(pObjekt), ObneDor.Fw.Data.XPObjectObneDor)
   End Function

   ''' <summary>
   ''' The source organization is flagged, not deleted, so it keeps its ICO and stays in later
   ''' duplicate queries.
   ''' </summary>
   Private Sub ZapisOrganizacia(Of T)(pOrganizacia As T)
      Dim lOrganizacia As tOrganizacia = VratOrganizacia_OfT(Of T)(pOrganizacia)
      lOrganizacia.Neplatny = True
   End Sub

   Private Sub ZapisAdresa(Of T)(pAdresa As T)
      Dim lAdresa As tAdresa = VratAdresa_OfT(Of T)(pAdresa)
      ' Example: "Sídlo" becomes "Sídlo | neplatná", an empty description becomes "neplatná"; a
      ' repeated merge appends the marker again.
      lAdresa.Popis = If(lAdresa.Popis.IsNotEmpty, lAdresa.Popis & " | neplatná", "neplatná")
   End Sub

   Private Sub ZapisKontakt(Of T)(pKontakt As T)
      Dim lKontakt As tKomunikacneCislo = VratKontakt_OfT(Of T)(pKontakt)
      ' Same marking for contacts, with the masculine form "neplatný".
      lKontakt.Popis = If(lKontakt.Popis.IsNotEmpty, lKontakt.Popis & " | neplatný", "neplatný")
   End Sub
End Class

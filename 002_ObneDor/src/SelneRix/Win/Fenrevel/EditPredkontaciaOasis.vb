' Edits a tPredkontaciaOasis record (the form's EditObject) and builds the lookup lists its
' editors draw on. Source collections (accounting symbols, analytic accounts, HS symbols, HS
' codes, document types and document kinds) are created on EditUnitOfWork and cached per
' eTypCollection in ZoznamCollMain. Every caller therefore shares one instance, including any
' Filter or Sorting later set on it. Merged lists of tPredkontMix rows are built in a separate,
' lazily created POmocnyUow and cached per eEditTypCollUctov or eEditTypCollHS; each list holds
' symbolic entries first, then concrete accounts or HS codes. Document types are expanded into one
' entry per code plus entries for its shorter prefix groups.
Option Explicit On
Option Strict On

Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Container

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPredkontaciaOasis
  Inherits ObneDor.Fw.Win._frmEditDetail


  Public Sub New()
    InitializeComponent()

  End Sub
  ''' <summary>
  ''' The parameters go to the base edit form first. InitProperties runs only in this overload,
  ''' after InitializeComponent; the parameterless constructor skips it.
  ''' </summary>
  Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)

    MyBase.New(EDP)
    InitializeComponent()
    InitProperties()
  End Sub
  ''' <summary>
  ''' Public entry to the cached source collections; for a given type it returns the same object on
  ''' every call.
  ''' </summary>
  Public Function DajParentKolekciu(lTypColl As eTypCollection) As XPCollectionSun
    Dim pparentColl As XPCollectionSun = Nothing
    pparentColl = DajMainKolekciu(lTypColl)
    Return pparentColl
  End Function
  Private Function DajMainKolekciu(leEditTypCollection As eTypCollection) As XPCollectionSun
    Dim xplCollMain As XPCollectionSun = Nothing
    ' On the first request for a type the collection is built and stored, and later requests
    ' return that stored object. A type the builder does not handle stores Nothing, and Nothing is
    ' then returned for it on every call.
    If Me.ZoznamCollMain.ContainsKey(leEditTypCollection) = False Then
      DajMainKolekciu(leEditTypCollection, xplCollMain)
      Me.ZoznamCollMain.Add(leEditTypCollection, xplCollMain)
      xplCollMain = Me.ZoznamCollMain.Item(leEditTypCollection)
    Else
      xplCollMain = Me.ZoznamCollMain.Item(leEditTypCollection)
    End If

    Return xplCollMain
  End Function

  ''' <summary>
  ''' Replaces any previous sorting with a single ascending sort on the named property.
  ''' </summary>
  Private Sub zosortuj(xplCollMain As XPCollectionSun, lStlp As String)
    Dim psorting As New SortingCollection
    psorting.Add(New SortProperty(lStlp, DevExpress.Xpo.DB.SortingDirection.Ascending))
    xplCollMain.Sorting = psorting
  End Sub

  ''' <summary>
  ''' A collection is created only when xplCollMain arrives as Nothing, so an instance passed in
  ''' comes back untouched. Each branch binds one persistent type to EditUnitOfWork and sorts it by
  ''' its code column; DruhUctDokl gets no sort.
  ''' </summary>
  Public Sub DajMainKolekciu(lTypColl As eTypCollection, ByRef xplCollMain As XPCollectionSun)
    If lTypColl = eTypCollection.UcetSymbol Then
      If xplCollMain Is Nothing Then
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPredkontUcet))
        zosortuj(xplCollMain, "Kod")
      End If
    ElseIf lTypColl = eTypCollection.Ucet Then
      If xplCollMain Is Nothing Then
        ' Analytic accounts are narrowed by the shared criteria from DataSpolfunSelneRix, then
        ' sorted by account number.
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUcetAnalytika), DataSpolfunSelneRix.DajCriteriaAnalytUcet)
        zosortuj(xplCollMain, "Ucet")
      End If
    ElseIf lTypColl = eTypCollection.HsSymbol Then
      If xplCollMain Is Nothing Then
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tPredkontHs))
        zosortuj(xplCollMain, "Kod")
      End If
    ElseIf lTypColl = eTypCollection.Hs Then
      If xplCollMain Is Nothing Then
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tHS))
        zosortuj(xplCollMain, "Cislo")
      End If
    ElseIf lTypColl = eTypCollection.TypPoh Then
      If xplCollMain Is Nothing Then
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDokladTyp))
        zosortuj(xplCollMain, "Kod")
        Dim p1 As String = String.Format("{0}.{1}", "TypPohybu", "Tpoh")

        ' Keeps only document types whose related TypPohybu.Tpoh equals one of four movement
        ' kinds. The same property path fills all four slots, one per positional parameter.
        xplCollMain.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? or {1}=? or {2}=? or {3}=?", p1, p1, p1, p1), eTpoh.vsSkladoveZalohova, eTpoh.vsSkladoveFaktura, eTpoh.Nakup, eTpoh.Odpis)

      End If
    ElseIf lTypColl = eTypCollection.DruhUctDokl Then
      If xplCollMain Is Nothing Then
        xplCollMain = New XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tDruhUctDokladu))
      End If
    End If
  End Sub

#Region "Funkcie Collection Uctov"

  ''' <summary>
  ''' Returns the merged account list for the requested use and builds it on the first call.
  ''' POmocnyUow is created from AplikaciaData on demand and is shared with the type and HS
  ''' builders.
  ''' </summary>
  Private Function DajPomCollUcov(leEditTypCollection As eEditTypCollUctov) As Fw.Data.XPCollectionSun
    If Me.POmocnyUow Is Nothing Then Me.POmocnyUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
    Dim xplCollHs As XPCollectionSun = Nothing
    If Me.ZoznamCollUctov.ContainsKey(leEditTypCollection) = False Then
      NaplnKolekciuUctov(leEditTypCollection, xplCollHs)
      Me.ZoznamCollUctov.Add(leEditTypCollection, xplCollHs)
      xplCollHs = Me.ZoznamCollUctov.Item(leEditTypCollection)
    Else
      xplCollHs = Me.ZoznamCollUctov.Item(leEditTypCollection)
    End If
    Return xplCollHs
  End Function


  ''' <summary>
  ''' Builds a new list on each call; this list is not cached. ptempdict records every code already
  ''' emitted, so each code or prefix appears once across all types. Example: code ABCDEF yields
  ''' ABCDEF itself, then prefixes ABC and ABCDE; length 4 is skipped, and the length-6 prefix
  ''' matches the full code already present. A code shorter than 3 characters yields only itself.
  ''' </summary>
  Private Function NaplnKolekciuTypov() As XPCollectionSun
    Dim CollHP As XPCollectionSun = Nothing

    If Me.POmocnyUow Is Nothing Then Me.POmocnyUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
    CollHP = New XPCollectionSun(Me.POmocnyUow, GetType(ObneDor.EcoSun.Data.tPredkontMix))
    Dim ptempdict As New Dictionary(Of String, String)
    Dim ptypkod As String
    ' The document types are also stored in ParentPomColl, which the loop below walks.
    ParentPomColl = DajParentKolekciu(eTypCollection.TypPoh)
    Dim pPredkon As tPredkontMix = Nothing
    For Each CurrTyp As tDokladTyp In Me.ParentPomColl
      ptypkod = CurrTyp.Kod
      If String.IsNullOrEmpty(ptypkod) = False Then
        ' A type whose full code equals a prefix emitted earlier gets no entry of its own.
        If ptempdict.ContainsKey(ptypkod) = False Then
          ptempdict.Add(ptypkod, ptypkod)

          pPredkon = New tPredkontMix(Me.POmocnyUow)
          pPredkon.IDOid = CurrTyp.Oid
          pPredkon.Kod = CurrTyp.Kod
          pPredkon.Popis = CurrTyp.Nazov
          pPredkon.Typ = tPredkontMix.eTypZaznamu.TypPohybu
          CollHP.Add(pPredkon)
        End If
        ' Prefix lengths run from 3 up to the full length, and length 4 never forms a group.
        For i = 3 To ptypkod.Length
          If i = 4 Then
            Continue For
          Else

            Dim pkodTyp As String = ptypkod.Substring(0, i)
            If ptempdict.ContainsKey(pkodTyp) = False Then
              ptempdict.Add(pkodTyp, pkodTyp)
              pPredkon = New tPredkontMix(Me.POmocnyUow)
              ' A group entry carries the Oid of the first type that produced that prefix.
              pPredkon.IDOid = CurrTyp.Oid
              pPredkon.Kod = pkodTyp
              ' If the type has no TypPohybu, ?. yields Nothing and the description is only the
              ' suffix text.
              pPredkon.Popis = CurrTyp.TypPohybu?.Nazov & " (skupina typov)"
              pPredkon.Typ = tPredkontMix.eTypZaznamu.TypPohybu
              CollHP.Add(pPredkon)
            End If
          End If
        Next
      End If
    Next
    Return CollHP
  End Function

  Private Sub NaplnKolekciuUctov(leEditTypCollection As eEditTypCollUctov, ByRef lpKlekcia As XPCollectionSun)

    lpKlekcia = New XPCollectionSun(Me.POmocnyUow, GetType(ObneDor.EcoSun.Data.tPredkontMix))
    SpojKolekcieUcet(leEditTypCollection, lpKlekcia)

  End Sub
  ''' <summary>
  ''' Symbols are added first, then all analytic accounts, so definitions precede concrete accounts
  ''' in the merged list.
  ''' </summary>
  Private Sub SpojKolekcieUcet(leEditTypCollection As eEditTypCollUctov, ByRef lpKlekcia As XPCollectionSun)

    Dim posortuj As XPCollectionSun = DajParentKolekciu(eTypCollection.UcetSymbol)
    If leEditTypCollection = eEditTypCollUctov.DoklUcetDAL Then
      ' The filter is set on the shared cached symbol collection and stays in effect for later
      ' readers of it. For a use other than these two, whatever filter an earlier call left is
      ' kept.
      posortuj.Filter = CriteriaOperator.Parse(String.Format("{0} = ? or {1} = ?", "Pouzitie", "Pouzitie"), ePredkontHlavPol.Hlavička, ePredkontHlavPol.Obojak)
    ElseIf leEditTypCollection = eEditTypCollUctov.PolUcetDAL Then
      posortuj.Filter = CriteriaOperator.Parse(String.Format("{0} <> ?", "Pouzitie"), ePredkontHlavPol.Hlavička)
    End If
    ' This replaces the Kod sort applied at creation with Poradie, also on the shared instance.
    zosortuj(posortuj, "Poradie")
    PridajPolozkyUctov(leEditTypCollection, lpKlekcia, posortuj, eTypCollection.UcetSymbol)

    Dim poscollall As XPCollectionSun = DajParentKolekciu(eTypCollection.Ucet)
    PridajPolozkyUctov(leEditTypCollection, lpKlekcia, poscollall, eTypCollection.Ucet)

  End Sub

  ''' <summary>
  ''' Copies each source object into a new tPredkontMix holding the source Oid, code and name.
  ''' Analytic accounts are tagged Ucet and symbols UcetDef. Items with an empty code are skipped.
  ''' </summary>
  Private Sub PridajPolozkyUctov(leEditTypCollection As eEditTypCollUctov, lpKlekcia As XPCollectionSun, parentPomKolekcia As XPCollectionSun, eTypCollection As eTypCollection)
    Dim poznValUcetSym As tPredkontUcet
    Dim poznValUcetAn As tUcetAnalytika
    Dim pPredkon As tPredkontMix = Nothing
    For Each polozka As XPObjectObneDor In parentPomKolekcia
      pPredkon = New tPredkontMix(Me.POmocnyUow)
      Select Case eTypCollection
        Case eTypCollection.Ucet
          poznValUcetAn = DirectCast(polozka, tUcetAnalytika)
          If String.IsNullOrEmpty(poznValUcetAn.Ucet) Then Continue For
          pPredkon.IDOid = polozka.Oid
          pPredkon.Kod = poznValUcetAn.Ucet
          pPredkon.Popis = poznValUcetAn.Nazov
          pPredkon.Typ = tPredkontMix.eTypZaznamu.Ucet
        Case eTypCollection.UcetSymbol
          poznValUcetSym = DirectCast(polozka, tPredkontUcet)
          If String.IsNullOrEmpty(poznValUcetSym.Kod) Then Continue For
          pPredkon.IDOid = polozka.Oid
          pPredkon.Kod = poznValUcetSym.Kod
          pPredkon.Popis = poznValUcetSym.Nazov
          pPredkon.Typ = tPredkontMix.eTypZaznamu.UcetDef
      End Select
      lpKlekcia.Add(pPredkon)
    Next

  End Sub

#End Region

#Region "Funkcie HS"

  ''' <summary>
  ''' Uses the same caching as the account list, keyed by eEditTypCollHS. NaplnKolekciuHS replaces
  ''' the collection created here through its ByRef parameter, and once a key is cached the stored
  ''' list is returned instead.
  ''' </summary>
  Private Function DajPomCollHS(leEditTypCollection As eEditTypCollHS) As Fw.Data.XPCollectionSun
    If Me.POmocnyUow Is Nothing Then Me.POmocnyUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
    Dim xplCollHs As XPCollectionSun = New XPCollectionSun(Me.POmocnyUow, GetType(ObneDor.EcoSun.Data.tPredkontMix))
    If Me.ZoznamCollHS.ContainsKey(leEditTypCollection) = False Then
      NaplnKolekciuHS(leEditTypCollection, xplCollHs)
      Me.ZoznamCollHS.Add(leEditTypCollection, xplCollHs)
      xplCollHs = Me.ZoznamCollHS.Item(leEditTypCollection)
    Else
      xplCollHs = Me.ZoznamCollHS.Item(leEditTypCollection)
    End If
    Return xplCollHs
  End Function

  Private Sub NaplnKolekciuHS(leEditTypCollection As eEditTypCollHS, ByRef lpKlekcia As XPCollectionSun)

    lpKlekcia = New XPCollectionSun(Me.POmocnyUow, GetType(ObneDor.EcoSun.Data.tPredkontMix))
    SpojKolekcieHS(leEditTypCollection, lpKlekcia)

  End Sub
  ''' <summary>
  ''' HS symbols, sorted by Kod, precede HS codes, sorted by Cislo; neither source is filtered here.
  ''' </summary>
  Private Sub SpojKolekcieHS(leEditTypCollection As eEditTypCollHS, ByRef lpKlekcia As XPCollectionSun)

    Dim posortuj As XPCollectionSun = DajParentKolekciu(eTypCollection.HsSymbol)
    PridajPolozkyHS(leEditTypCollection, lpKlekcia, posortuj, eTypCollection.HsSymbol)

    Dim ptyphs As XPCollectionSun = DajParentKolekciu(eTypCollection.Hs)
    PridajPolozkyHS(leEditTypCollection, lpKlekcia, ptyphs, eTypCollection.Hs)

  End Sub

  ''' <summary>
  ''' HS codes reuse the Ucet tag and HS symbols the UcetDef tag, so the two kinds are tagged
  ''' exactly as in the account list.
  ''' </summary>
  Private Sub PridajPolozkyHS(leEditTypCollection As eEditTypCollHS, lpKlekcia As XPCollectionSun, parentPomKolekcia As XPCollectionSun, eTypCollection As eTypCollection)
    Dim poznValHs As tHS
    Dim poznValUcetSym As tPredkontHs
    Dim pPredkon As tPredkontMix = Nothing
    For Each polozka As XPObjectObneDor In parentPomKolekcia
      pPredkon = New tPredkontMix(Me.POmocnyUow)
      Select Case eTypCollection
        Case eTypCollection.Hs
          poznValHs = DirectCast(polozka, tHS)
          If String.IsNullOrEmpty(poznValHs.Cislo) Then Continue For
          pPredkon.IDOid = polozka.Oid
          pPredkon.Kod = poznValHs.Cislo
          pPredkon.Popis = poznValHs.Nazov
          pPredkon.Typ = tPredkontMix.eTypZaznamu.Ucet
        Case eTypCollection.HsSymbol
          poznValUcetSym = DirectCast(polozka, tPredkontHs)
          If String.IsNullOrEmpty(poznValUcetSym.Kod) Then Continue For
          pPredkon.IDOid = polozka.Oid
          pPredkon.Kod = poznValUcetSym.Kod
          pPredkon.Popis = poznValUcetSym.Nazov
          pPredkon.Typ = tPredkontMix.eTypZaznamu.UcetDef
      End Select
      lpKlekcia.Add(pPredkon)
    Next

  End Sub

#End Region

  ''' <summary>
  ''' Typed view of EditObject. DirectCast throws if the edited object is another type, and Nothing
  ''' passes through as Nothing.
  ''' </summary>
  Public ReadOnly Property EditPredkont As tPredkontaciaOasis
    Get
      Return DirectCast(Me.EditObject, tPredkontaciaOasis)
    End Get
  End Property


End Class
End Namespace

' Prepares asset rows for one of three print reports, chosen by the parent index of the current
' print-tree item (911, 951 or 952). The constructor fills three checked combo boxes with distinct
' HS, location and responsible-person values taken from existing assets. The user's checked values
' and the date editor later become filters. When printing, Tlac has PripravMainKolekciu fill
' MainCollection through one of the two Daj functions and then names the report to render. Every
' query, and every object placed in MainCollection, comes from the same Uow.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPuInventurnySupis
  Inherits TlacakEcoSun

  Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
    MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
    ' Uow must exist before the three Nastav calls, which query through it and read oTlacakTree to
    ' pick the asset type.
    Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

    InitializeComponent()

    Me.NastavHS()
    Me.NastavUmiestnenie()
    Me.NastavOsoby()

    ' The date defaults to today. Both Daj functions and the movement sums read it truncated to
    ' midnight.
    Me.DateEditDatumSupis.DateTime = DateTime.Now
  End Sub

#Region "Vypocty muzes dat tu ak patria len k reportu, ak ine, tak do business vrstvy"
  ''' <summary>
  ''' True only when the current tree item's own Index is 951, in which case the lookup lists come
  ''' from tOstatnyMajetok; otherwise they come from tOdpisovanyMajetok. Report selection in Tlac
  ''' tests ParentIndex instead.
  ''' </summary>
  Private Function PouzitOstatnyMajetokQuery() As Boolean
    Return Me.oTlacakTree.Index = 951
  End Function

  Private Sub NastavHS()
    ' Distinct applies to the whole (Oid, Cislo, Nazov) tuple, so each HS appears once however
    ' many assets use it. Assets whose HS has no number are skipped.
    Dim lhsQuery = If(Not PouzitOstatnyMajetokQuery(),
                      (From om In New XPQuery(Of tOdpisovanyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(om.HS.Cislo)
                       Select om.HS.Oid, om.HS.Cislo, om.HS.Nazov).Distinct(),
                      (From om In New XPQuery(Of tOstatnyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(om.HS.Cislo)
                       Select om.HS.Oid, om.HS.Cislo, om.HS.Nazov).Distinct())
    Dim lhs = lhsQuery.OrderBy(Function(hs) hs.Cislo)

    ' Each item's value is the HS Oid, which the Daj functions match against. The caption joins
    ' number and name, e.g. Cislo "022" and Nazov "A" give "022 | A".
    Me.BCheckedComboBoxHS.Properties.Items.AddRange(lhs.Select(Function(hs) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(hs.Oid, $"{hs.Cislo} | {hs.Nazov}")).ToArray)
  End Sub

  Private Sub NastavUmiestnenie()
    ' Only locations with a non-empty description that at least one asset uses appear, once each.
    Dim lumQuery = If(Not PouzitOstatnyMajetokQuery(),
                      (From u In New XPQuery(Of tOdpisovanyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(u.Umiestnenie.Popis)
                       Select u.Umiestnenie.Oid, u.Umiestnenie.Popis).Distinct(),
                      (From u In New XPQuery(Of tOstatnyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(u.Umiestnenie.Popis)
                       Select u.Umiestnenie.Oid, u.Umiestnenie.Popis).Distinct())
    Dim lum = lumQuery.OrderBy(Function(u) u.Popis)

    ' The item value is the location Oid and the caption is its description.
    Me.BCheckedComboBoxEditUmiestnenie.Properties.Items.AddRange(lum.Select(Function(u) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(u.Oid, u.Popis)).ToArray)
  End Sub

  Private Sub NastavOsoby()
    ' Distinct over (Oid, Priezvisko, CeleMeno) lists each responsible person once.
    Dim loQuery = If(Not PouzitOstatnyMajetokQuery(),
                     (From o In New XPQuery(Of tOdpisovanyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(o.Zodpovedny.CeleMeno)
                      Select o.Zodpovedny.Oid, o.Zodpovedny.Priezvisko, o.Zodpovedny.CeleMeno).Distinct(),
                     (From o In New XPQuery(Of tOstatnyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(o.Zodpovedny.CeleMeno)
                      Select o.Zodpovedny.Oid, o.Zodpovedny.Priezvisko, o.Zodpovedny.CeleMeno).Distinct())
    ' Sorted by surname, although the caption shows the full name; the item value is the person
    ' Oid.
    Dim lo = loQuery.OrderBy(Function(o) o.Priezvisko)

    Me.BCheckedComboOsoby.Properties.Items.AddRange(lo.Select(Function(o) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(o.Oid, o.CeleMeno)).ToArray)
  End Sub

#End Region

#Region "Priprava reportu tlace"
  ''' <summary>
  ''' Returns False only when the base call and collection preparation both succeed but ParentIndex
  ''' is not 911, 951 or 952. A False from either of those two calls skips PripravReport and still
  ''' ends in True.
  ''' </summary>
  Public Overrides Function Tlac(TypTlace As eGroupNastavenieTlace, TypDokumentuTlace As eTypTlace) As Boolean
    If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
      If PripravMainKolekciu(TypTlace) Then
        Select Case Me.oTlacakTree.ParentIndex
          Case 911
            Me.PripravReport("RPT_Majetok_InventurnySupis", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
          Case 951
            Me.PripravReport("RPT_OstatnyMajetok_InventurnySupis", $"{Me.oTlacakTree.NodeNazov} ostatný majetok", Nothing, Nothing, Nothing, Nothing, False)
          ' 951 and 952 share the data and the title suffix; 952 selects the extended report
          ' layout.
          Case 952
            Me.PripravReport("RPT_OstatnyMajetok_InventurnySupisRozsireny", $"{Me.oTlacakTree.NodeNazov} ostatný majetok", Nothing, Nothing, Nothing, Nothing, False)
          Case Else
            Return False
        End Select
      End If
    End If

    Return True
  End Function

  ''' <summary>
  ''' Registers the report matching ParentIndex as the item's own variant, and only when the item's
  ''' state is MaVlastne; any other parent index adds nothing. The report names must stay in step
  ''' with those used in Tlac.
  ''' </summary>
  Public Overrides Sub ChcemPridatVlastne()
    If Me.oTlacakTree.TypStav = eTypStav.MaVlastne Then
      Select Case Me.oTlacakTree.ParentIndex
        Case 911
          MyBase.PridajVlastne(Me.oTlacakTree, "RPT_Majetok_InventurnySupis")

        Case 951
          MyBase.PridajVlastne(Me.oTlacakTree, "RPT_OstatnyMajetok_InventurnySupis")

        Case 952
          MyBase.PridajVlastne(Me.oTlacakTree, "RPT_OstatnyMajetok_InventurnySupisRozsireny")

      End Select
    End If
  End Sub

  ''' <summary>
  ''' A new display collection replaces MainCollection on each call, so rows from an earlier print
  ''' do not accumulate. For an unknown parent index it returns False and leaves MainCollection and
  ''' TypCollection as they were.
  ''' </summary>
  Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
#Region "Podklady"
    Select Case Me.oTlacakTree.ParentIndex
      Case 911
        Me.TypCollection = GetType(tOdpisovanyMajetok)
        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, False)

        Dim lInventurnySupis As XPCollection(Of tOdpisovanyMajetok) = DajInventurnySupis()

        CType(Me.MainCollection, XPCollection).AddRange(lInventurnySupis)

      Case 951, 952
        Me.TypCollection = GetType(tOstatnyMajetok)
        Me.MainCollection = New XPCollectionSunDisplay(Me.Uow, Me.TypCollection, False)

        Dim lInventurnySupisOstatnyMajetok As XPCollection(Of tOstatnyMajetok) = DajInventurnySupisOstatnyMajetok()

        CType(Me.MainCollection, XPCollection).AddRange(lInventurnySupisOstatnyMajetok)

      Case Else
        Return False
    End Select

    Return True

#End Region
  End Function

  Private Function DajInventurnySupis() As XPCollection(Of tOdpisovanyMajetok)
    ' A Nothing list from a combo skips that filter. A non-Nothing list keeps only assets whose
    ' related Oid is in it, and the three filters combine with AND.
    Dim lHS As List(Of Object) = Me.BCheckedComboBoxHS.GetCheckedValues(False, False, False)
    Dim lUmiestnenie As List(Of Object) = Me.BCheckedComboBoxEditUmiestnenie.GetCheckedValues(False, False, False)
    Dim lOsoby As List(Of Object) = Me.BCheckedComboOsoby.GetCheckedValues(False, False, False)
    Dim lDatum As Date = Me.DateEditDatumSupis.DateTime.Date

    ' Assets flagged Neplatny are excluded up front. The chained Where calls stay one store query
    ' until ToList below.
    Dim HS As IQueryable(Of tOdpisovanyMajetok) = (From om In New XPQuery(Of tOdpisovanyMajetok)(Me.Uow) Where om.Neplatny = False Select om)

    If lHS IsNot Nothing Then
      HS = HS.Where(Function(om) lHS.Contains(om.HS.Oid))
    End If

    Dim umiestnenie As IQueryable(Of tOdpisovanyMajetok) = HS
    If lUmiestnenie IsNot Nothing Then
      umiestnenie = umiestnenie.Where(Function(om) lUmiestnenie.Contains(om.Umiestnenie.Oid))
    End If

    Dim osoby As IQueryable(Of tOdpisovanyMajetok) = umiestnenie
    If lOsoby IsNot Nothing Then
      osoby = osoby.Where(Function(om) lOsoby.Contains(om.Zodpovedny.Oid))
    End If

    ' With LoadingEnabled False the collection does not load objects from the store itself; it
    ' holds only the rows added below.
    Dim InventurnySupis As New XPCollectionSun(Of tOdpisovanyMajetok)(Me.Uow) With {.LoadingEnabled = False}
    Dim lOsoby2 As List(Of tOdpisovanyMajetok)
    lOsoby2 = osoby.ToList

    ' The date filter runs in memory and is skipped when the date equals the default Date value.
    If lDatum <> Nothing Then
      ' An asset stays if it was acquired on or before the date and it has a positive stored book
      ' value, has no disposal date, or was disposed on or after the date. The stored
      ' HodnotaUctovna is tested here, before the loop below overwrites it. For example, an asset
      ' disposed the day before with a stored value of 0 drops out, while one with 100 stays.
      lOsoby2 = lOsoby2.Where(Function(om) om.DatumNadobudnutia <= lDatum And (om.HodnotaUctovna > 0 Or om.DatumVyradenia = Nothing Or om.DatumVyradenia >= lDatum)).ToList
    End If

    InventurnySupis.AddRange(lOsoby2)

    ' Each listed asset's HodnotaUctovna and Hodnota are overwritten on the object in Uow with
    ' movement sums as of the selected date.
    For Each lInventurnaPolozka In InventurnySupis
      lInventurnaPolozka.HodnotaUctovna = Me.VypocetUctCiastky_Z_Pohybov(lInventurnaPolozka)
      lInventurnaPolozka.Hodnota = Me.VypocetCiastky_Z_Pohybov(lInventurnaPolozka)
    Next

    Return InventurnySupis
  End Function

  ''' <summary>
  ''' Returns Decimal.MinValue when the asset or its movement list is Nothing, and 0 when no
  ''' movement qualifies.
  ''' </summary>
  Private Function VypocetUctCiastky_Z_Pohybov(majetkovaPolozka As tOdpisovanyMajetok) As Decimal
    If majetkovaPolozka Is Nothing Then Return Decimal.MinValue
    If majetkovaPolozka.Pohyby Is Nothing Then Return Decimal.MinValue

    ' A movement counts if it is dated on or before midnight of the selected day, so one
    ' timestamped later that same day is left out; the two closing-depreciation types are
    ' excluded. For example, CiastkaUctovna values of 1000, -200 and -200 plus a closing entry of
    ' -600 sum to 600.
    Dim lPohybyMajetkovejPolozky As IEnumerable(Of tPohybMajetok) = (From x As tPohybMajetok In
                                                                     majetkovaPolozka.Pohyby
                                                                   Where x.Datum <= Me.DateEditDatumSupis.DateTime.Date And
                                                                     Not (x.DruhPohybu.Typ = eTypPohybuMajetok.OdpisovanieKoncoveUctovanie Or
                                                                          x.DruhPohybu.Typ = eTypPohybuMajetok.OdpisovanieKoncoveNaklady)
                                                                   Select x)
    Dim lHodnotaUctovna As Decimal = 0
    For Each lPohybMajetkovejPolozky In lPohybyMajetkovejPolozky
      lHodnotaUctovna += lPohybMajetkovejPolozky.CiastkaUctovna
    Next
    Return lHodnotaUctovna
  End Function

  ''' <summary>
  ''' Uses the same filter as VypocetUctCiastky_Z_Pohybov but sums Ciastka instead of
  ''' CiastkaUctovna, so a change to one filter should be mirrored in the other.
  ''' </summary>
  Private Function VypocetCiastky_Z_Pohybov(majetkovaPolozka As tOdpisovanyMajetok) As Decimal
    If majetkovaPolozka Is Nothing Then Return Decimal.MinValue
    If majetkovaPolozka.Pohyby Is Nothing Then Return Decimal.MinValue

    Dim lPohybyMajetkovejPolozky As IEnumerable(Of tPohybMajetok) = (From x As tPohybMajetok In
                                                                     majetkovaPolozka.Pohyby
                                                                   Where x.Datum <= Me.DateEditDatumSupis.DateTime.Date And
                                                                     Not (x.DruhPohybu.Typ = eTypPohybuMajetok.OdpisovanieKoncoveUctovanie Or
                                                                          x.DruhPohybu.Typ = eTypPohybuMajetok.OdpisovanieKoncoveNaklady)
                                                                   Select x)
    Dim lCiastka As Decimal = 0
    For Each lPohybMajetkovejPolozky In lPohybyMajetkovejPolozky
      lCiastka += lPohybMajetkovejPolozky.Ciastka
    Next
    Return lCiastka
  End Function

  ''' <summary>
  ''' Follows DajInventurnySupis for tOstatnyMajetok, but it has no Neplatny filter and does not
  ''' recompute any values from movements.
  ''' </summary>
  Private Function DajInventurnySupisOstatnyMajetok() As XPCollection(Of tOstatnyMajetok)
    Dim lHS As List(Of Object) = Me.BCheckedComboBoxHS.GetCheckedValues(False, False, False)
    Dim lUmiestnenie As List(Of Object) = Me.BCheckedComboBoxEditUmiestnenie.GetCheckedValues(False, False, False)
    Dim lOsoby As List(Of Object) = Me.BCheckedComboOsoby.GetCheckedValues(False, False, False)
    Dim lDatum As Date = Me.DateEditDatumSupis.DateTime.Date

    Dim HS As IQueryable(Of tOstatnyMajetok) = (From om In New XPQuery(Of tOstatnyMajetok)(Me.Uow) Select om)

    If lHS IsNot Nothing Then
      HS = HS.Where(Function(om) lHS.Contains(om.HS.Oid))
    End If

    Dim umiestnenie As IQueryable(Of tOstatnyMajetok) = HS
    If lUmiestnenie IsNot Nothing Then
      umiestnenie = umiestnenie.Where(Function(om) lUmiestnenie.Contains(om.Umiestnenie.Oid))
    End If

    Dim osoby As IQueryable(Of tOstatnyMajetok) = umiestnenie
    If lOsoby IsNot Nothing Then
      osoby = osoby.Where(Function(om) lOsoby.Contains(om.Zodpovedny.Oid))
    End If

    Dim InventurnySupis As New XPCollectionSun(Of tOstatnyMajetok)(Me.Uow) With {.LoadingEnabled = False}
    Dim lOsoby2 As List(Of tOstatnyMajetok)
    lOsoby2 = osoby.ToList

    If lDatum <> Nothing Then
      ' Here the start date is DatumZaradenia and there is no book-value clause, so an asset
      ' disposed before the selected date always drops out.
      lOsoby2 = lOsoby2.Where(Function(om) om.DatumZaradenia <= lDatum And (om.DatumVyradenia = Nothing Or om.DatumVyradenia >= lDatum)).ToList
    End If

    InventurnySupis.AddRange(lOsoby2)

    Return InventurnySupis
  End Function

  Public Overrides Sub PoShowGroup()
    MyBase.PoShowGroup()
  End Sub
#End Region

End Class
End Namespace
